Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblMoneySlipRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMoneyTotalNull()
            Me(Me.tabletblMoneySlip.MoneyTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNoNull() As Boolean
            Return Me.IsNull(Me.tabletblMoneySlip.SerialNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNoNull()
            Me(Me.tabletblMoneySlip.SerialNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassNameNull() As Boolean
            Return Me.IsNull(Me.tabletblMoneySlip.ClassNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassNameNull()
            Me(Me.tabletblMoneySlip.ClassNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblMoneySlip.ItemPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemPriceNull()
            Me(Me.tabletblMoneySlip.ItemPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNoteNull() As Boolean
            Return Me.IsNull(Me.tabletblMoneySlip.ItemNoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNoteNull()
            Me(Me.tabletblMoneySlip.ItemNoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCrjitPayPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblMoneySlip.CrjitPayPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCrjitPayPriceNull()
            Me(Me.tabletblMoneySlip.CrjitPayPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCrjitCommentNull() As Boolean
            Return Me.IsNull(Me.tabletblMoneySlip.CrjitCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCrjitCommentNull()
            Me(Me.tabletblMoneySlip.CrjitCommentColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblLedgerRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblLedger As tblLedgerDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblLedger = CType(Me.Table,tblLedgerDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblLedger.ProcessNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblLedger' にある列 'ProcessName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLedger.ProcessNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblLedger.UserCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblLedger' にある列 'UserCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLedger.UserCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblLedger.UserNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblLedger' にある列 'UserName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLedger.UserNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SlipCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblLedger.SlipCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblLedger' にある列 'SlipCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLedger.SlipCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SlipDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblLedger.SlipDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblLedger' にある列 'SlipDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLedger.SlipDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GoodsCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblLedger.GoodsCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblLedger' にある列 'GoodsCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLedger.GoodsCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblLedger.ItemNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblLedger' にある列 'ItemName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLedger.ItemNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemUnit() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblLedger.ItemUnitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblLedger' にある列 'ItemUnit' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLedger.ItemUnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemCost() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblLedger.ItemCostColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblLedger' にある列 'ItemCost' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLedger.ItemCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblLedger.ItemCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblLedger' にある列 'ItemCount' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLedger.ItemCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockPrice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblLedger.StockPriceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblLedger' にある列 'StockPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLedger.StockPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SlipPrice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblLedger.SlipPriceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblLedger' にある列 'SlipPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLedger.SlipPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PayPrice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblLedger.PayPriceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblLedger' にある列 'PayPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLedger.PayPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ListKey() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblLedger.ListKeyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblLedger' にある列 'ListKey' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblLedger.ListKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcessNameNull() As Boolean
            Return Me.IsNull(Me.tabletblLedger.ProcessNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcessNameNull()
            Me(Me.tabletblLedger.ProcessNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserCodeNull() As Boolean
            Return Me.IsNull(Me.tabletblLedger.UserCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserCodeNull()
            Me(Me.tabletblLedger.UserCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserNameNull() As Boolean
            Return Me.IsNull(Me.tabletblLedger.UserNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserNameNull()
            Me(Me.tabletblLedger.UserNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlipCodeNull() As Boolean
            Return Me.IsNull(Me.tabletblLedger.SlipCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlipCodeNull()
            Me(Me.tabletblLedger.SlipCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlipDateNull() As Boolean
            Return Me.IsNull(Me.tabletblLedger.SlipDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlipDateNull()
            Me(Me.tabletblLedger.SlipDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGoodsCodeNull() As Boolean
            Return Me.IsNull(Me.tabletblLedger.GoodsCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGoodsCodeNull()
            Me(Me.tabletblLedger.GoodsCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNameNull() As Boolean
            Return Me.IsNull(Me.tabletblLedger.ItemNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNameNull()
            Me(Me.tabletblLedger.ItemNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemUnitNull() As Boolean
            Return Me.IsNull(Me.tabletblLedger.ItemUnitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemUnitNull()
            Me(Me.tabletblLedger.ItemUnitColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCostNull() As Boolean
            Return Me.IsNull(Me.tabletblLedger.ItemCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCostNull()
            Me(Me.tabletblLedger.ItemCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCountNull() As Boolean
            Return Me.IsNull(Me.tabletblLedger.ItemCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCountNull()
            Me(Me.tabletblLedger.ItemCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblLedger.StockPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockPriceNull()
            Me(Me.tabletblLedger.StockPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlipPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblLedger.SlipPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlipPriceNull()
            Me(Me.tabletblLedger.SlipPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPayPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblLedger.PayPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPayPriceNull()
            Me(Me.tabletblLedger.PayPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsListKeyNull() As Boolean
            Return Me.IsNull(Me.tabletblLedger.ListKeyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetListKeyNull()
            Me(Me.tabletblLedger.ListKeyColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tblPayControlRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblPayControl As tblPayControlDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblPayControl = CType(Me.Table,tblPayControlDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Class() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.ClassColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'Class' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.ClassColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Code() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.CodeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'Code' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.CodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.SerialNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'SerialNo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.SerialNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'Name' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.StockDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'StockDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.StockDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockPrice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.StockPriceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'StockPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.StockPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockTax() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.StockTaxColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'StockTax' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.StockTaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockAdjust() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.StockAdjustColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'StockAdjust' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.StockAdjustColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdjustComment() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.AdjustCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'AdjustComment' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.AdjustCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BankPayDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.BankPayDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'BankPayDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.BankPayDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BankPayPrice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.BankPayPriceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'BankPayPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.BankPayPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BankChage() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.BankChageColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'BankChage' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.BankChageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BillPayDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.BillPayDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'BillPayDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.BillPayDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BillPayPrice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.BillPayPriceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'BillPayPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.BillPayPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CashPayDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.CashPayDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'CashPayDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.CashPayDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CashPayPrice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.CashPayPriceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'CashPayPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.CashPayPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OffsetPayDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblPayControl.OffsetPayDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblPayControl' にある列 'OffsetPayDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblPayControl.OffsetPayDateColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
