Option Strict Off
Option Explicit On

Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblDayFinishMoneyPayDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblDayFinishMoneyPayRow)
        
        Public Event tblDayFinishMoneyPayRowDeleted As tblDayFinishMoneyPayRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblDayFinishMoneyPayRow(ByVal row As tblDayFinishMoneyPayRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblDayFinishMoneyPayRow( _
                    ByVal SlipDate As Date,  _
                    ByVal Total1 As Integer,  _
                    ByVal Total2 As Integer,  _
                    ByVal Total3 As Integer,  _
                    ByVal Total4 As Integer,  _
                    ByVal Total5 As Integer,  _
                    ByVal Total6 As Integer,  _
                    ByVal Total7 As Integer,  _
                    ByVal Total8 As Integer,  _
                    ByVal Total9 As Integer,  _
                    ByVal Total10 As Integer,  _
                    ByVal GrandTotal As Integer,  _
                    ByVal ClassName1 As String,  _
                    ByVal ClassName2 As String,  _
                    ByVal ClassName3 As String,  _
                    ByVal ClassName4 As String,  _
                    ByVal ClassName5 As String,  _
                    ByVal ClassName6 As String,  _
                    ByVal ClassName7 As String,  _
                    ByVal ClassName8 As String,  _
                    ByVal ClassName9 As String,  _
                    ByVal ClassName10 As String,  _
                    ByVal StartDate As Date,  _
                    ByVal EndDate As Date,  _
                    ByVal SalesStockFluge As Integer) As tblDayFinishMoneyPayRow
            Dim rowtblDayFinishMoneyPayRow As tblDayFinishMoneyPayRow = CType(Me.NewRow,tblDayFinishMoneyPayRow)
            Dim columnValuesArray() As Object = New Object() {SlipDate, Total1, Total2, Total3, Total4, Total5, Total6, Total7, Total8, Total9, Total10, GrandTotal, ClassName1, ClassName2, ClassName3, ClassName4, ClassName5, ClassName6, ClassName7, ClassName8, ClassName9, ClassName10, StartDate, EndDate, SalesStockFluge}
            rowtblDayFinishMoneyPayRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblDayFinishMoneyPayRow)
            Return rowtblDayFinishMoneyPayRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblDayFinishMoneyPayDataTable = CType(MyBase.Clone,tblDayFinishMoneyPayDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblDayFinishMoneyPayDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSlipDate = MyBase.Columns("SlipDate")
            Me.columnTotal1 = MyBase.Columns("Total1")
            Me.columnTotal2 = MyBase.Columns("Total2")
            Me.columnTotal3 = MyBase.Columns("Total3")
            Me.columnTotal4 = MyBase.Columns("Total4")
            Me.columnTotal5 = MyBase.Columns("Total5")
            Me.columnTotal6 = MyBase.Columns("Total6")
            Me.columnTotal7 = MyBase.Columns("Total7")
            Me.columnTotal8 = MyBase.Columns("Total8")
            Me.columnTotal9 = MyBase.Columns("Total9")
            Me.columnTotal10 = MyBase.Columns("Total10")
            Me.columnGrandTotal = MyBase.Columns("GrandTotal")
            Me.columnClassName1 = MyBase.Columns("ClassName1")
            Me.columnClassName2 = MyBase.Columns("ClassName2")
            Me.columnClassName3 = MyBase.Columns("ClassName3")
            Me.columnClassName4 = MyBase.Columns("ClassName4")
            Me.columnClassName5 = MyBase.Columns("ClassName5")
            Me.columnClassName6 = MyBase.Columns("ClassName6")
            Me.columnClassName7 = MyBase.Columns("ClassName7")
            Me.columnClassName8 = MyBase.Columns("ClassName8")
            Me.columnClassName9 = MyBase.Columns("ClassName9")
            Me.columnClassName10 = MyBase.Columns("ClassName10")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnSalesStockFluge = MyBase.Columns("SalesStockFluge")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSlipDate = New Global.System.Data.DataColumn("SlipDate", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSlipDate)
            Me.columnTotal1 = New Global.System.Data.DataColumn("Total1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal1)
            Me.columnTotal2 = New Global.System.Data.DataColumn("Total2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal2)
            Me.columnTotal3 = New Global.System.Data.DataColumn("Total3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal3)
            Me.columnTotal4 = New Global.System.Data.DataColumn("Total4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal4)
            Me.columnTotal5 = New Global.System.Data.DataColumn("Total5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal5)
            Me.columnTotal6 = New Global.System.Data.DataColumn("Total6", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal6)
            Me.columnTotal7 = New Global.System.Data.DataColumn("Total7", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal7)
            Me.columnTotal8 = New Global.System.Data.DataColumn("Total8", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal8)
            Me.columnTotal9 = New Global.System.Data.DataColumn("Total9", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal9)
            Me.columnTotal10 = New Global.System.Data.DataColumn("Total10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal10)
            Me.columnGrandTotal = New Global.System.Data.DataColumn("GrandTotal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrandTotal)
            Me.columnClassName1 = New Global.System.Data.DataColumn("ClassName1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName1)
            Me.columnClassName2 = New Global.System.Data.DataColumn("ClassName2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName2)
            Me.columnClassName3 = New Global.System.Data.DataColumn("ClassName3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName3)
            Me.columnClassName4 = New Global.System.Data.DataColumn("ClassName4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName4)
            Me.columnClassName5 = New Global.System.Data.DataColumn("ClassName5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName5)
            Me.columnClassName6 = New Global.System.Data.DataColumn("ClassName6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName6)
            Me.columnClassName7 = New Global.System.Data.DataColumn("ClassName7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName7)
            Me.columnClassName8 = New Global.System.Data.DataColumn("ClassName8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName8)
            Me.columnClassName9 = New Global.System.Data.DataColumn("ClassName9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName9)
            Me.columnClassName10 = New Global.System.Data.DataColumn("ClassName10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassName10)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
            Me.columnSalesStockFluge = New Global.System.Data.DataColumn("SalesStockFluge", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesStockFluge)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblDayFinishMoneyPayRow() As tblDayFinishMoneyPayRow
            Return CType(Me.NewRow,tblDayFinishMoneyPayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblDayFinishMoneyPayRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblDayFinishMoneyPayRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblDayFinishMoneyPayRowChangedEvent) Is Nothing) Then
                RaiseEvent tblDayFinishMoneyPayRowChanged(Me, New tblDayFinishMoneyPayRowChangeEvent(CType(e.Row,tblDayFinishMoneyPayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblDayFinishMoneyPayRowChangingEvent) Is Nothing) Then
                RaiseEvent tblDayFinishMoneyPayRowChanging(Me, New tblDayFinishMoneyPayRowChangeEvent(CType(e.Row,tblDayFinishMoneyPayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblDayFinishMoneyPayRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblDayFinishMoneyPayRowDeleted(Me, New tblDayFinishMoneyPayRowChangeEvent(CType(e.Row,tblDayFinishMoneyPayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblDayFinishMoneyPayRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblDayFinishMoneyPayRowDeleting(Me, New tblDayFinishMoneyPayRowChangeEvent(CType(e.Row,tblDayFinishMoneyPayRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblDayFinishMoneyPayRow(ByVal row As tblDayFinishMoneyPayRow)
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
            attribute2.FixedValue = "tblDayFinishMoneyPayDataTable"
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
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tblSalesSlipDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSalesSlipRow)
        
        Private columnPrintCaption As Global.System.Data.DataColumn
        
        Private columnSlipCode As Global.System.Data.DataColumn
        
        Private columnSalesDate As Global.System.Data.DataColumn
        
        Private columnLimitDate As Global.System.Data.DataColumn
        
        Private columnRentalStartDate As Global.System.Data.DataColumn
        
        Private columnRentalEndDate As Global.System.Data.DataColumn
        
        Private columnUserCode As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnIntroductionMenberName As Global.System.Data.DataColumn
        
        Private columnChageMenberName As Global.System.Data.DataColumn
        
        Private columnSalesmanName As Global.System.Data.DataColumn
        
        Private columnSerialNo As Global.System.Data.DataColumn
        
        Private columnItemCode As Global.System.Data.DataColumn
        
        Private columnItemNumber As Global.System.Data.DataColumn
        
        Private columnItemName As Global.System.Data.DataColumn
        
        Private columnItemCount As Global.System.Data.DataColumn
        
        Private columnItemCost As Global.System.Data.DataColumn
        
        Private columnItemPrice As Global.System.Data.DataColumn
        
        Private columnDetailPrice As Global.System.Data.DataColumn
        
        Private columnOutTaxPrice As Global.System.Data.DataColumn
        
        Private columnMemo1 As Global.System.Data.DataColumn
        
        Private columnMemo2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSalesSlip"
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
        Public ReadOnly Property PrintCaptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintCaption
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SlipCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSlipCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LimitDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimitDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RentalStartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRentalStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RentalEndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRentalEndDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IntroductionMenberNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntroductionMenberName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ChageMenberNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChageMenberName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesmanNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesmanName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DetailPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDetailPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutTaxPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutTaxPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Memo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMemo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Memo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMemo2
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblSalesSlipRow
            Get
                Return CType(Me.Rows(index),tblSalesSlipRow)
            End Get
        End Property
        
        Public Event tblSalesSlipRowChanging As tblSalesSlipRowChangeEventHandler
        
        Public Event tblSalesSlipRowChanged As tblSalesSlipRowChangeEventHandler
        
        Public Event tblSalesSlipRowDeleting As tblSalesSlipRowChangeEventHandler
        
        Public Event tblSalesSlipRowDeleted As tblSalesSlipRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblSalesSlipRow(ByVal row As tblSalesSlipRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblSalesSlipRow( _
                    ByVal PrintCaption As Integer,  _
                    ByVal SlipCode As String,  _
                    ByVal SalesDate As Date,  _
                    ByVal LimitDate As Date,  _
                    ByVal RentalStartDate As Date,  _
                    ByVal RentalEndDate As Date,  _
                    ByVal UserCode As String,  _
                    ByVal UserName As String,  _
                    ByVal IntroductionMenberName As String,  _
                    ByVal ChageMenberName As String,  _
                    ByVal SalesmanName As String,  _
                    ByVal SerialNo As Integer,  _
                    ByVal ItemCode As Integer,  _
                    ByVal ItemNumber As String,  _
                    ByVal ItemName As String,  _
                    ByVal ItemCount As Integer,  _
                    ByVal ItemCost As Integer,  _
                    ByVal ItemPrice As Integer,  _
                    ByVal DetailPrice As Integer,  _
                    ByVal OutTaxPrice As Integer,  _
                    ByVal Memo1 As String,  _
                    ByVal Memo2 As String) As tblSalesSlipRow
            Dim rowtblSalesSlipRow As tblSalesSlipRow = CType(Me.NewRow,tblSalesSlipRow)
            Dim columnValuesArray() As Object = New Object() {PrintCaption, SlipCode, SalesDate, LimitDate, RentalStartDate, RentalEndDate, UserCode, UserName, IntroductionMenberName, ChageMenberName, SalesmanName, SerialNo, ItemCode, ItemNumber, ItemName, ItemCount, ItemCost, ItemPrice, DetailPrice, OutTaxPrice, Memo1, Memo2}
            rowtblSalesSlipRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblSalesSlipRow)
            Return rowtblSalesSlipRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblSalesSlipDataTable = CType(MyBase.Clone,tblSalesSlipDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblSalesSlipDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPrintCaption = MyBase.Columns("PrintCaption")
            Me.columnSlipCode = MyBase.Columns("SlipCode")
            Me.columnSalesDate = MyBase.Columns("SalesDate")
            Me.columnLimitDate = MyBase.Columns("LimitDate")
            Me.columnRentalStartDate = MyBase.Columns("RentalStartDate")
            Me.columnRentalEndDate = MyBase.Columns("RentalEndDate")
            Me.columnUserCode = MyBase.Columns("UserCode")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnIntroductionMenberName = MyBase.Columns("IntroductionMenberName")
            Me.columnChageMenberName = MyBase.Columns("ChageMenberName")
            Me.columnSalesmanName = MyBase.Columns("SalesmanName")
            Me.columnSerialNo = MyBase.Columns("SerialNo")
            Me.columnItemCode = MyBase.Columns("ItemCode")
            Me.columnItemNumber = MyBase.Columns("ItemNumber")
            Me.columnItemName = MyBase.Columns("ItemName")
            Me.columnItemCount = MyBase.Columns("ItemCount")
            Me.columnItemCost = MyBase.Columns("ItemCost")
            Me.columnItemPrice = MyBase.Columns("ItemPrice")
            Me.columnDetailPrice = MyBase.Columns("DetailPrice")
            Me.columnOutTaxPrice = MyBase.Columns("OutTaxPrice")
            Me.columnMemo1 = MyBase.Columns("Memo1")
            Me.columnMemo2 = MyBase.Columns("Memo2")
        End Sub
        
    End Class
    
End Class
