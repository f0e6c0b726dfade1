Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblSupplierSlipRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSupplierSlip.ItemCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSupplierSlip' にある列 'ItemCount' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSupplierSlip.ItemCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemComment() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSupplierSlip.ItemCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSupplierSlip' にある列 'ItemComment' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSupplierSlip.ItemCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDateNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.StartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDateNull()
            Me(Me.tabletblSupplierSlip.StartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndDateNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.EndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndDateNull()
            Me(Me.tabletblSupplierSlip.EndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlipCodeNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.SlipCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlipCodeNull()
            Me(Me.tabletblSupplierSlip.SlipCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlipDateNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.SlipDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlipDateNull()
            Me(Me.tabletblSupplierSlip.SlipDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSupplierCodeNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.SupplierCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSupplierCodeNull()
            Me(Me.tabletblSupplierSlip.SupplierCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSupplierNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.SupplierNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSupplierNameNull()
            Me(Me.tabletblSupplierSlip.SupplierNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaxOutPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.TaxOutPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaxOutPriceNull()
            Me(Me.tabletblSupplierSlip.TaxOutPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaxPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.TaxPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaxPriceNull()
            Me(Me.tabletblSupplierSlip.TaxPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNoNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.SerialNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNoNull()
            Me(Me.tabletblSupplierSlip.SerialNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaxClassNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.TaxClassColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaxClassNull()
            Me(Me.tabletblSupplierSlip.TaxClassColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCodeNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.ItemCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCodeNull()
            Me(Me.tabletblSupplierSlip.ItemCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNumberNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.ItemNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNumberNull()
            Me(Me.tabletblSupplierSlip.ItemNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.ItemNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNameNull()
            Me(Me.tabletblSupplierSlip.ItemNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemUnitNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.ItemUnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemUnitNull()
            Me(Me.tabletblSupplierSlip.ItemUnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCostNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.ItemCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCostNull()
            Me(Me.tabletblSupplierSlip.ItemCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCountNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.ItemCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCountNull()
            Me(Me.tabletblSupplierSlip.ItemCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCommentNull() As Boolean
            Return Me.IsNull(Me.tabletblSupplierSlip.ItemCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCommentNull()
            Me(Me.tabletblSupplierSlip.ItemCommentColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tblPaySlipRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblPaySlip As tblPaySlipDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblPaySlip = CType(Me.Table,tblPaySlipDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblPaySlip.StartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPaySlip' にある列 'StartDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPaySlip.StartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblPaySlip.EndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPaySlip' にある列 'EndDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPaySlip.EndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SlipCode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPaySlip.SlipCodeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPaySlip' にある列 'SlipCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPaySlip.SlipCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblPaySlip.OutDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPaySlip' にある列 'OutDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPaySlip.OutDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SupplierCode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPaySlip.SupplierCodeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPaySlip' にある列 'SupplierCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPaySlip.SupplierCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SupplierName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblPaySlip.SupplierNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPaySlip' にある列 'SupplierName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPaySlip.SupplierNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PayTotal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPaySlip.PayTotalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPaySlip' にある列 'PayTotal' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPaySlip.PayTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPaySlip.SerialNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPaySlip' にある列 'SerialNo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPaySlip.SerialNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblPaySlip.ClassNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPaySlip' にある列 'ClassName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPaySlip.ClassNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemPrice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPaySlip.ItemPriceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPaySlip' にある列 'ItemPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPaySlip.ItemPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblPaySlip.ItemNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPaySlip' にある列 'ItemNote' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPaySlip.ItemNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDateNull() As Boolean
            Return Me.IsNull(Me.tabletblPaySlip.StartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDateNull()
            Me(Me.tabletblPaySlip.StartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndDateNull() As Boolean
            Return Me.IsNull(Me.tabletblPaySlip.EndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndDateNull()
            Me(Me.tabletblPaySlip.EndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlipCodeNull() As Boolean
            Return Me.IsNull(Me.tabletblPaySlip.SlipCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlipCodeNull()
            Me(Me.tabletblPaySlip.SlipCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutDateNull() As Boolean
            Return Me.IsNull(Me.tabletblPaySlip.OutDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutDateNull()
            Me(Me.tabletblPaySlip.OutDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSupplierCodeNull() As Boolean
            Return Me.IsNull(Me.tabletblPaySlip.SupplierCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSupplierCodeNull()
            Me(Me.tabletblPaySlip.SupplierCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSupplierNameNull() As Boolean
            Return Me.IsNull(Me.tabletblPaySlip.SupplierNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSupplierNameNull()
            Me(Me.tabletblPaySlip.SupplierNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPayTotalNull() As Boolean
            Return Me.IsNull(Me.tabletblPaySlip.PayTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPayTotalNull()
            Me(Me.tabletblPaySlip.PayTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNoNull() As Boolean
            Return Me.IsNull(Me.tabletblPaySlip.SerialNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNoNull()
            Me(Me.tabletblPaySlip.SerialNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassNameNull() As Boolean
            Return Me.IsNull(Me.tabletblPaySlip.ClassNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassNameNull()
            Me(Me.tabletblPaySlip.ClassNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblPaySlip.ItemPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemPriceNull()
            Me(Me.tabletblPaySlip.ItemPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblPaySlip.ItemNoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNoteNull()
            Me(Me.tabletblPaySlip.ItemNoteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tblStockFinishRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblStockFinish As tblStockFinishDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblStockFinish = CType(Me.Table,tblStockFinishDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.ProcessNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'ProcessName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.ProcessNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.UserCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'UserCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.UserCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.UserNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'UserName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.UserNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChageMenberName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.ChageMenberNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'ChageMenberName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.ChageMenberNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CarryOver() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.CarryOverColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'CarryOver' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.CarryOverColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockPrice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.StockPriceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'StockPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.StockPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockTax() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.StockTaxColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'StockTax' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.StockTaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PayTotal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.PayTotalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'PayTotal' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.PayTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pay1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.Pay1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'Pay1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.Pay1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pay2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.Pay2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'Pay2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.Pay2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pay3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.Pay3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'Pay3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.Pay3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pay4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.Pay4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'Pay4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.Pay4Column) = value
            End Set
        End Property
        
    End Class
    
End Class
