Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblLedgerDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblLedgerRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblLedgerRow(ByVal ProcessName As String, ByVal UserCode As String, ByVal UserName As String, ByVal SlipCode As String, ByVal SlipDate As Date, ByVal GoodsCode As String, ByVal ItemName As String, ByVal ItemUnit As String, ByVal ItemCost As Integer, ByVal ItemCount As Integer, ByVal StockPrice As Integer, ByVal SlipPrice As Integer, ByVal PayPrice As Integer, ByVal ListKey As String) As tblLedgerRow
            Dim rowtblLedgerRow As tblLedgerRow = CType(Me.NewRow,tblLedgerRow)
            Dim columnValuesArray() As Object = New Object() {ProcessName, UserCode, UserName, SlipCode, SlipDate, GoodsCode, ItemName, ItemUnit, ItemCost, ItemCount, StockPrice, SlipPrice, PayPrice, ListKey}
            rowtblLedgerRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblLedgerRow)
            Return rowtblLedgerRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblLedgerDataTable = CType(MyBase.Clone,tblLedgerDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblLedgerDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnProcessName = MyBase.Columns("ProcessName")
            Me.columnUserCode = MyBase.Columns("UserCode")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnSlipCode = MyBase.Columns("SlipCode")
            Me.columnSlipDate = MyBase.Columns("SlipDate")
            Me.columnGoodsCode = MyBase.Columns("GoodsCode")
            Me.columnItemName = MyBase.Columns("ItemName")
            Me.columnItemUnit = MyBase.Columns("ItemUnit")
            Me.columnItemCost = MyBase.Columns("ItemCost")
            Me.columnItemCount = MyBase.Columns("ItemCount")
            Me.columnStockPrice = MyBase.Columns("StockPrice")
            Me.columnSlipPrice = MyBase.Columns("SlipPrice")
            Me.columnPayPrice = MyBase.Columns("PayPrice")
            Me.columnListKey = MyBase.Columns("ListKey")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnProcessName = New Global.System.Data.DataColumn("ProcessName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcessName)
            Me.columnUserCode = New Global.System.Data.DataColumn("UserCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserCode)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnSlipCode = New Global.System.Data.DataColumn("SlipCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlipCode)
            Me.columnSlipDate = New Global.System.Data.DataColumn("SlipDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlipDate)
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
            Me.columnStockPrice = New Global.System.Data.DataColumn("StockPrice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockPrice)
            Me.columnSlipPrice = New Global.System.Data.DataColumn("SlipPrice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlipPrice)
            Me.columnPayPrice = New Global.System.Data.DataColumn("PayPrice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayPrice)
            Me.columnListKey = New Global.System.Data.DataColumn("ListKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnListKey)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblLedgerRow() As tblLedgerRow
            Return CType(Me.NewRow,tblLedgerRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblLedgerRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblLedgerRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblLedgerRowChangedEvent) Is Nothing) Then
                RaiseEvent tblLedgerRowChanged(Me, New tblLedgerRowChangeEvent(CType(e.Row,tblLedgerRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblLedgerRowChangingEvent) Is Nothing) Then
                RaiseEvent tblLedgerRowChanging(Me, New tblLedgerRowChangeEvent(CType(e.Row,tblLedgerRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblLedgerRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblLedgerRowDeleted(Me, New tblLedgerRowChangeEvent(CType(e.Row,tblLedgerRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblLedgerRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblLedgerRowDeleting(Me, New tblLedgerRowChangeEvent(CType(e.Row,tblLedgerRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblLedgerRow(ByVal row As tblLedgerRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ReportDataSet = New ReportDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblLedgerDataTable"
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
    Partial Public Class tblPayControlDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblPayControlRow)
        
        Private columnClass As Global.System.Data.DataColumn
        
        Private columnCode As Global.System.Data.DataColumn
        
        Private columnSerialNo As Global.System.Data.DataColumn
        
        Private columnName As Global.System.Data.DataColumn
        
        Private columnStockDate As Global.System.Data.DataColumn
        
        Private columnStockPrice As Global.System.Data.DataColumn
        
        Private columnStockTax As Global.System.Data.DataColumn
        
        Private columnStockAdjust As Global.System.Data.DataColumn
        
        Private columnAdjustComment As Global.System.Data.DataColumn
        
        Private columnBankPayDate As Global.System.Data.DataColumn
        
        Private columnBankPayPrice As Global.System.Data.DataColumn
        
        Private columnBankChage As Global.System.Data.DataColumn
        
        Private columnBillPayDate As Global.System.Data.DataColumn
        
        Private columnBillPayPrice As Global.System.Data.DataColumn
        
        Private columnCashPayDate As Global.System.Data.DataColumn
        
        Private columnCashPayPrice As Global.System.Data.DataColumn
        
        Private columnOffsetPayDate As Global.System.Data.DataColumn
        
        Private columnOffsetPayPrice As Global.System.Data.DataColumn
        
        Private columnOffsetComment As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblPayControl"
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
        Public ReadOnly Property ClassColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClass
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StockDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StockPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StockTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockTax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StockAdjustColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockAdjust
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdjustCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdjustComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BankPayDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankPayDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BankPayPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankPayPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BankChageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankChage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BillPayDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBillPayDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BillPayPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBillPayPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CashPayDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashPayDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CashPayPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCashPayPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OffsetPayDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOffsetPayDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OffsetPayPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOffsetPayPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OffsetCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOffsetComment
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblPayControlRow
            Get
                Return CType(Me.Rows(index),tblPayControlRow)
            End Get
        End Property
        
        Public Event tblPayControlRowChanging As tblPayControlRowChangeEventHandler
        
        Public Event tblPayControlRowChanged As tblPayControlRowChangeEventHandler
        
        Public Event tblPayControlRowDeleting As tblPayControlRowChangeEventHandler
        
        Public Event tblPayControlRowDeleted As tblPayControlRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblPayControlRow(ByVal row As tblPayControlRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblPayControlRow(ByVal _Class As Integer, ByVal Code As Integer, ByVal SerialNo As Integer, ByVal Name As String, ByVal StockDate As Date, ByVal StockPrice As Integer, ByVal StockTax As Integer, ByVal StockAdjust As Integer, ByVal AdjustComment As String, ByVal BankPayDate As Date, ByVal BankPayPrice As Integer, ByVal BankChage As Integer, ByVal BillPayDate As Date, ByVal BillPayPrice As Integer, ByVal CashPayDate As Date, ByVal CashPayPrice As Integer, ByVal OffsetPayDate As Date, ByVal OffsetPayPrice As Integer, ByVal OffsetComment As String) As tblPayControlRow
            Dim rowtblPayControlRow As tblPayControlRow = CType(Me.NewRow,tblPayControlRow)
            Dim columnValuesArray() As Object = New Object() {_Class, Code, SerialNo, Name, StockDate, StockPrice, StockTax, StockAdjust, AdjustComment, BankPayDate, BankPayPrice, BankChage, BillPayDate, BillPayPrice, CashPayDate, CashPayPrice, OffsetPayDate, OffsetPayPrice, OffsetComment}
            rowtblPayControlRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblPayControlRow)
            Return rowtblPayControlRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblPayControlDataTable = CType(MyBase.Clone,tblPayControlDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblPayControlDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnClass = MyBase.Columns("Class")
            Me.columnCode = MyBase.Columns("Code")
            Me.columnSerialNo = MyBase.Columns("SerialNo")
            Me.columnName = MyBase.Columns("Name")
            Me.columnStockDate = MyBase.Columns("StockDate")
            Me.columnStockPrice = MyBase.Columns("StockPrice")
            Me.columnStockTax = MyBase.Columns("StockTax")
            Me.columnStockAdjust = MyBase.Columns("StockAdjust")
            Me.columnAdjustComment = MyBase.Columns("AdjustComment")
            Me.columnBankPayDate = MyBase.Columns("BankPayDate")
            Me.columnBankPayPrice = MyBase.Columns("BankPayPrice")
            Me.columnBankChage = MyBase.Columns("BankChage")
            Me.columnBillPayDate = MyBase.Columns("BillPayDate")
            Me.columnBillPayPrice = MyBase.Columns("BillPayPrice")
            Me.columnCashPayDate = MyBase.Columns("CashPayDate")
            Me.columnCashPayPrice = MyBase.Columns("CashPayPrice")
            Me.columnOffsetPayDate = MyBase.Columns("OffsetPayDate")
            Me.columnOffsetPayPrice = MyBase.Columns("OffsetPayPrice")
            Me.columnOffsetComment = MyBase.Columns("OffsetComment")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnClass = New Global.System.Data.DataColumn("Class", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.columnClass.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "ClassColumn")
            Me.columnClass.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnClass")
            Me.columnClass.ExtendedProperties.Add("Generator_UserColumnName", "Class")
            MyBase.Columns.Add(Me.columnClass)
            Me.columnCode = New Global.System.Data.DataColumn("Code", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCode)
            Me.columnSerialNo = New Global.System.Data.DataColumn("SerialNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNo)
            Me.columnName = New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName)
            Me.columnStockDate = New Global.System.Data.DataColumn("StockDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockDate)
            Me.columnStockPrice = New Global.System.Data.DataColumn("StockPrice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockPrice)
            Me.columnStockTax = New Global.System.Data.DataColumn("StockTax", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockTax)
            Me.columnStockAdjust = New Global.System.Data.DataColumn("StockAdjust", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockAdjust)
            Me.columnAdjustComment = New Global.System.Data.DataColumn("AdjustComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdjustComment)
            Me.columnBankPayDate = New Global.System.Data.DataColumn("BankPayDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankPayDate)
            Me.columnBankPayPrice = New Global.System.Data.DataColumn("BankPayPrice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankPayPrice)
            Me.columnBankChage = New Global.System.Data.DataColumn("BankChage", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankChage)
            Me.columnBillPayDate = New Global.System.Data.DataColumn("BillPayDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBillPayDate)
            Me.columnBillPayPrice = New Global.System.Data.DataColumn("BillPayPrice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBillPayPrice)
            Me.columnCashPayDate = New Global.System.Data.DataColumn("CashPayDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashPayDate)
            Me.columnCashPayPrice = New Global.System.Data.DataColumn("CashPayPrice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCashPayPrice)
            Me.columnOffsetPayDate = New Global.System.Data.DataColumn("OffsetPayDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOffsetPayDate)
            Me.columnOffsetPayPrice = New Global.System.Data.DataColumn("OffsetPayPrice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOffsetPayPrice)
            Me.columnOffsetComment = New Global.System.Data.DataColumn("OffsetComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOffsetComment)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblPayControlRow() As tblPayControlRow
            Return CType(Me.NewRow,tblPayControlRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblPayControlRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblPayControlRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblPayControlRowChangedEvent) Is Nothing) Then
                RaiseEvent tblPayControlRowChanged(Me, New tblPayControlRowChangeEvent(CType(e.Row,tblPayControlRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblPayControlRowChangingEvent) Is Nothing) Then
                RaiseEvent tblPayControlRowChanging(Me, New tblPayControlRowChangeEvent(CType(e.Row,tblPayControlRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblPayControlRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblPayControlRowDeleted(Me, New tblPayControlRowChangeEvent(CType(e.Row,tblPayControlRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblPayControlRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblPayControlRowDeleting(Me, New tblPayControlRowChangeEvent(CType(e.Row,tblPayControlRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblPayControlRow(ByVal row As tblPayControlRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
