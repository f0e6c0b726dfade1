Option Strict Off
Option Explicit On

Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblPaySlipDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblPaySlipRow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblPaySlipRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblPaySlipRowDeleted(Me, New tblPaySlipRowChangeEvent(CType(e.Row,tblPaySlipRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblPaySlipRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblPaySlipRowDeleting(Me, New tblPaySlipRowChangeEvent(CType(e.Row,tblPaySlipRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemovetblPaySlipRow(ByVal row As tblPaySlipRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
            attribute2.FixedValue = "tblPaySlipDataTable"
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
    Partial Public Class tblStockFinishDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblStockFinishRow)
        
        Private columnProcessName As Global.System.Data.DataColumn
        
        Private columnUserCode As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnChageMenberName As Global.System.Data.DataColumn
        
        Private columnCarryOver As Global.System.Data.DataColumn
        
        Private columnStockPrice As Global.System.Data.DataColumn
        
        Private columnStockTax As Global.System.Data.DataColumn
        
        Private columnPayTotal As Global.System.Data.DataColumn
        
        Private columnPay1 As Global.System.Data.DataColumn
        
        Private columnPay2 As Global.System.Data.DataColumn
        
        Private columnPay3 As Global.System.Data.DataColumn
        
        Private columnPay4 As Global.System.Data.DataColumn
        
        Private columnPay5 As Global.System.Data.DataColumn
        
        Private columnPay6 As Global.System.Data.DataColumn
        
        Private columnPay7 As Global.System.Data.DataColumn
        
        Private columnPay8 As Global.System.Data.DataColumn
        
        Private columnPay9 As Global.System.Data.DataColumn
        
        Private columnPay10 As Global.System.Data.DataColumn
        
        Private columnClassName1 As Global.System.Data.DataColumn
        
        Private columnClassName2 As Global.System.Data.DataColumn
        
        Private columnClassName3 As Global.System.Data.DataColumn
        
        Private columnClassName4 As Global.System.Data.DataColumn
        
        Private columnClassName5 As Global.System.Data.DataColumn
        
        Private columnClassName6 As Global.System.Data.DataColumn
        
        Private columnClassName7 As Global.System.Data.DataColumn
        
        Private columnClassName8 As Global.System.Data.DataColumn
        
        Private columnClassName9 As Global.System.Data.DataColumn
        
        Private columnClassName10 As Global.System.Data.DataColumn
        
        Private columnStartDate As Global.System.Data.DataColumn
        
        Private columnEndDate As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblStockFinish"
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
        Public ReadOnly Property ProcessNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProcessName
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
        Public ReadOnly Property ChageMenberNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChageMenberName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CarryOverColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCarryOver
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
        Public ReadOnly Property PayTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pay1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPay1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pay2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPay2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pay3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPay3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pay4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPay4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pay5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPay5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pay6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPay6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pay7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPay7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pay8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPay8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pay9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPay9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Pay10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPay10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClassName1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassName1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClassName2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassName2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClassName3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassName3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClassName4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassName4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClassName5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassName5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClassName6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassName6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClassName7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassName7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClassName8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassName8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClassName9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassName9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClassName10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassName10
            End Get
        End Property
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblStockFinishRow
            Get
                Return CType(Me.Rows(index),tblStockFinishRow)
            End Get
        End Property
        
        Public Event tblStockFinishRowChanging As tblStockFinishRowChangeEventHandler
        
        Public Event tblStockFinishRowChanged As tblStockFinishRowChangeEventHandler
        
        Public Event tblStockFinishRowDeleting As tblStockFinishRowChangeEventHandler
        
        Public Event tblStockFinishRowDeleted As tblStockFinishRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddtblStockFinishRow(ByVal row As tblStockFinishRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddtblStockFinishRow( _
                    ByVal ProcessName As String,  _
                    ByVal UserCode As String,  _
                    ByVal UserName As String,  _
                    ByVal ChageMenberName As String,  _
                    ByVal CarryOver As Integer,  _
                    ByVal StockPrice As Integer,  _
                    ByVal StockTax As Integer,  _
                    ByVal PayTotal As Integer,  _
                    ByVal Pay1 As Integer,  _
                    ByVal Pay2 As Integer,  _
                    ByVal Pay3 As Integer,  _
                    ByVal Pay4 As Integer,  _
                    ByVal Pay5 As Integer,  _
                    ByVal Pay6 As Integer,  _
                    ByVal Pay7 As Integer,  _
                    ByVal Pay8 As Integer,  _
                    ByVal Pay9 As Integer,  _
                    ByVal Pay10 As Integer,  _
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
                    ByVal EndDate As Date) As tblStockFinishRow
            Dim rowtblStockFinishRow As tblStockFinishRow = CType(Me.NewRow,tblStockFinishRow)
            Dim columnValuesArray() As Object = New Object() {ProcessName, UserCode, UserName, ChageMenberName, CarryOver, StockPrice, StockTax, PayTotal, Pay1, Pay2, Pay3, Pay4, Pay5, Pay6, Pay7, Pay8, Pay9, Pay10, ClassName1, ClassName2, ClassName3, ClassName4, ClassName5, ClassName6, ClassName7, ClassName8, ClassName9, ClassName10, StartDate, EndDate}
            rowtblStockFinishRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblStockFinishRow)
            Return rowtblStockFinishRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblStockFinishDataTable = CType(MyBase.Clone,tblStockFinishDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblStockFinishDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnProcessName = MyBase.Columns("ProcessName")
            Me.columnUserCode = MyBase.Columns("UserCode")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnChageMenberName = MyBase.Columns("ChageMenberName")
            Me.columnCarryOver = MyBase.Columns("CarryOver")
            Me.columnStockPrice = MyBase.Columns("StockPrice")
            Me.columnStockTax = MyBase.Columns("StockTax")
            Me.columnPayTotal = MyBase.Columns("PayTotal")
            Me.columnPay1 = MyBase.Columns("Pay1")
            Me.columnPay2 = MyBase.Columns("Pay2")
            Me.columnPay3 = MyBase.Columns("Pay3")
            Me.columnPay4 = MyBase.Columns("Pay4")
            Me.columnPay5 = MyBase.Columns("Pay5")
            Me.columnPay6 = MyBase.Columns("Pay6")
            Me.columnPay7 = MyBase.Columns("Pay7")
            Me.columnPay8 = MyBase.Columns("Pay8")
            Me.columnPay9 = MyBase.Columns("Pay9")
            Me.columnPay10 = MyBase.Columns("Pay10")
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
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnProcessName = New Global.System.Data.DataColumn("ProcessName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProcessName)
            Me.columnUserCode = New Global.System.Data.DataColumn("UserCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserCode)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnChageMenberName = New Global.System.Data.DataColumn("ChageMenberName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChageMenberName)
            Me.columnCarryOver = New Global.System.Data.DataColumn("CarryOver", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCarryOver)
            Me.columnStockPrice = New Global.System.Data.DataColumn("StockPrice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockPrice)
            Me.columnStockTax = New Global.System.Data.DataColumn("StockTax", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockTax)
            Me.columnPayTotal = New Global.System.Data.DataColumn("PayTotal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayTotal)
            Me.columnPay1 = New Global.System.Data.DataColumn("Pay1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPay1)
            Me.columnPay2 = New Global.System.Data.DataColumn("Pay2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPay2)
            Me.columnPay3 = New Global.System.Data.DataColumn("Pay3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPay3)
            Me.columnPay4 = New Global.System.Data.DataColumn("Pay4", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPay4)
            Me.columnPay5 = New Global.System.Data.DataColumn("Pay5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPay5)
            Me.columnPay6 = New Global.System.Data.DataColumn("Pay6", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPay6)
            Me.columnPay7 = New Global.System.Data.DataColumn("Pay7", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPay7)
            Me.columnPay8 = New Global.System.Data.DataColumn("Pay8", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPay8)
            Me.columnPay9 = New Global.System.Data.DataColumn("Pay9", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPay9)
            Me.columnPay10 = New Global.System.Data.DataColumn("Pay10", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPay10)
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
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewtblStockFinishRow() As tblStockFinishRow
            Return CType(Me.NewRow,tblStockFinishRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblStockFinishRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblStockFinishRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblStockFinishRowChangedEvent) Is Nothing) Then
                RaiseEvent tblStockFinishRowChanged(Me, New tblStockFinishRowChangeEvent(CType(e.Row,tblStockFinishRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblStockFinishRowChangingEvent) Is Nothing) Then
                RaiseEvent tblStockFinishRowChanging(Me, New tblStockFinishRowChangeEvent(CType(e.Row,tblStockFinishRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblStockFinishRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblStockFinishRowDeleted(Me, New tblStockFinishRowChangeEvent(CType(e.Row,tblStockFinishRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblStockFinishRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblStockFinishRowDeleting(Me, New tblStockFinishRowChangeEvent(CType(e.Row,tblStockFinishRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovetblStockFinishRow(ByVal row As tblStockFinishRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
