Option Strict Off
Option Explicit On

Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblDayFinishMoneyPayRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName9Null()
            Me(Me.tabletblDayFinishMoneyPay.ClassName9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName10Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.ClassName10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName10Null()
            Me(Me.tabletblDayFinishMoneyPay.ClassName10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDateNull() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.StartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDateNull()
            Me(Me.tabletblDayFinishMoneyPay.StartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndDateNull() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.EndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndDateNull()
            Me(Me.tabletblDayFinishMoneyPay.EndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalesStockFlugeNull() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.SalesStockFlugeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalesStockFlugeNull()
            Me(Me.tabletblDayFinishMoneyPay.SalesStockFlugeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class tblSalesSlipRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSalesSlip As tblSalesSlipDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSalesSlip = CType(Me.Table,tblSalesSlipDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrintCaption() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.PrintCaptionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'PrintCaption' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.PrintCaptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SlipCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.SlipCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'SlipCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.SlipCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.SalesDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'SalesDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.SalesDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LimitDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.LimitDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'LimitDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.LimitDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RentalStartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.RentalStartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'RentalStartDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.RentalStartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RentalEndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.RentalEndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'RentalEndDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.RentalEndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.UserCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'UserCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.UserCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.UserNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'UserName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.UserNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IntroductionMenberName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.IntroductionMenberNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'IntroductionMenberName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.IntroductionMenberNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChageMenberName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.ChageMenberNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'ChageMenberName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.ChageMenberNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesmanName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.SalesmanNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'SalesmanName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.SalesmanNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.SerialNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'SerialNo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.SerialNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemCode() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.ItemCodeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'ItemCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.ItemCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.ItemNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'ItemNumber' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.ItemNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemName() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.ItemNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'ItemName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.ItemNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.ItemCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'ItemCount' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.ItemCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemCost() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.ItemCostColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'ItemCost' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.ItemCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemPrice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.ItemPriceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'ItemPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.ItemPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DetailPrice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.DetailPriceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'DetailPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.DetailPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OutTaxPrice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.OutTaxPriceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'OutTaxPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.OutTaxPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Memo1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.Memo1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'Memo1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.Memo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Memo2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlip.Memo2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlip' にある列 'Memo2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlip.Memo2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrintCaptionNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.PrintCaptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrintCaptionNull()
            Me(Me.tabletblSalesSlip.PrintCaptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlipCodeNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.SlipCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlipCodeNull()
            Me(Me.tabletblSalesSlip.SlipCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalesDateNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.SalesDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalesDateNull()
            Me(Me.tabletblSalesSlip.SalesDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLimitDateNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.LimitDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLimitDateNull()
            Me(Me.tabletblSalesSlip.LimitDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRentalStartDateNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.RentalStartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRentalStartDateNull()
            Me(Me.tabletblSalesSlip.RentalStartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRentalEndDateNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.RentalEndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRentalEndDateNull()
            Me(Me.tabletblSalesSlip.RentalEndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserCodeNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.UserCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserCodeNull()
            Me(Me.tabletblSalesSlip.UserCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.UserNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserNameNull()
            Me(Me.tabletblSalesSlip.UserNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIntroductionMenberNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.IntroductionMenberNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIntroductionMenberNameNull()
            Me(Me.tabletblSalesSlip.IntroductionMenberNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChageMenberNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.ChageMenberNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChageMenberNameNull()
            Me(Me.tabletblSalesSlip.ChageMenberNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalesmanNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.SalesmanNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalesmanNameNull()
            Me(Me.tabletblSalesSlip.SalesmanNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNoNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.SerialNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNoNull()
            Me(Me.tabletblSalesSlip.SerialNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCodeNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.ItemCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCodeNull()
            Me(Me.tabletblSalesSlip.ItemCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNumberNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.ItemNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNumberNull()
            Me(Me.tabletblSalesSlip.ItemNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNameNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.ItemNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNameNull()
            Me(Me.tabletblSalesSlip.ItemNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCountNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.ItemCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCountNull()
            Me(Me.tabletblSalesSlip.ItemCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCostNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.ItemCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCostNull()
            Me(Me.tabletblSalesSlip.ItemCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.ItemPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemPriceNull()
            Me(Me.tabletblSalesSlip.ItemPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDetailPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.DetailPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDetailPriceNull()
            Me(Me.tabletblSalesSlip.DetailPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutTaxPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.OutTaxPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutTaxPriceNull()
            Me(Me.tabletblSalesSlip.OutTaxPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMemo1Null() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.Memo1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMemo1Null()
            Me(Me.tabletblSalesSlip.Memo1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMemo2Null() As Boolean
            Return Me.IsNull(Me.tabletblSalesSlip.Memo2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMemo2Null()
            Me(Me.tabletblSalesSlip.Memo2Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tblSalesSlipListRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblSalesSlipList As tblSalesSlipListDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblSalesSlipList = CType(Me.Table,tblSalesSlipListDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlipList.StartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlipList' にある列 'StartDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlipList.StartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlipList.EndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlipList' にある列 'EndDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlipList.EndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SlipCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblSalesSlipList.SlipCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblSalesSlipList' にある列 'SlipCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblSalesSlipList.SlipCodeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
