Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblStockFinishRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pay5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.Pay5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'Pay5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.Pay5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pay6() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.Pay6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'Pay6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.Pay6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pay7() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.Pay7Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'Pay7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.Pay7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pay8() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.Pay8Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'Pay8' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.Pay8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pay9() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.Pay9Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'Pay9' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.Pay9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pay10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.Pay10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'Pay10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.Pay10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.ClassName1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'ClassName1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.ClassName1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.ClassName2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'ClassName2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.ClassName2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.ClassName3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'ClassName3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.ClassName3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.ClassName4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'ClassName4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.ClassName4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.ClassName5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'ClassName5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.ClassName5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.ClassName6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'ClassName6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.ClassName6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.ClassName7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'ClassName7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.ClassName7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.ClassName8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'ClassName8' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.ClassName8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.ClassName9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'ClassName9' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.ClassName9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.ClassName10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'ClassName10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.ClassName10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.StartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'StartDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.StartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblStockFinish.EndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblStockFinish' にある列 'EndDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblStockFinish.EndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcessNameNull() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.ProcessNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcessNameNull()
            Me(Me.tabletblStockFinish.ProcessNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserCodeNull() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.UserCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserCodeNull()
            Me(Me.tabletblStockFinish.UserCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserNameNull() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.UserNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserNameNull()
            Me(Me.tabletblStockFinish.UserNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChageMenberNameNull() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.ChageMenberNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChageMenberNameNull()
            Me(Me.tabletblStockFinish.ChageMenberNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCarryOverNull() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.CarryOverColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCarryOverNull()
            Me(Me.tabletblStockFinish.CarryOverColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockPriceNull() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.StockPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockPriceNull()
            Me(Me.tabletblStockFinish.StockPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockTaxNull() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.StockTaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockTaxNull()
            Me(Me.tabletblStockFinish.StockTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPayTotalNull() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.PayTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPayTotalNull()
            Me(Me.tabletblStockFinish.PayTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPay1Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.Pay1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPay1Null()
            Me(Me.tabletblStockFinish.Pay1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPay2Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.Pay2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPay2Null()
            Me(Me.tabletblStockFinish.Pay2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPay3Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.Pay3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPay3Null()
            Me(Me.tabletblStockFinish.Pay3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPay4Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.Pay4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPay4Null()
            Me(Me.tabletblStockFinish.Pay4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPay5Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.Pay5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPay5Null()
            Me(Me.tabletblStockFinish.Pay5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPay6Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.Pay6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPay6Null()
            Me(Me.tabletblStockFinish.Pay6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPay7Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.Pay7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPay7Null()
            Me(Me.tabletblStockFinish.Pay7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPay8Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.Pay8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPay8Null()
            Me(Me.tabletblStockFinish.Pay8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPay9Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.Pay9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPay9Null()
            Me(Me.tabletblStockFinish.Pay9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPay10Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.Pay10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPay10Null()
            Me(Me.tabletblStockFinish.Pay10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName1Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.ClassName1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName1Null()
            Me(Me.tabletblStockFinish.ClassName1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName2Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.ClassName2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName2Null()
            Me(Me.tabletblStockFinish.ClassName2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName3Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.ClassName3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName3Null()
            Me(Me.tabletblStockFinish.ClassName3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName4Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.ClassName4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName4Null()
            Me(Me.tabletblStockFinish.ClassName4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName5Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.ClassName5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName5Null()
            Me(Me.tabletblStockFinish.ClassName5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName6Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.ClassName6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName6Null()
            Me(Me.tabletblStockFinish.ClassName6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName7Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.ClassName7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName7Null()
            Me(Me.tabletblStockFinish.ClassName7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName8Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.ClassName8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName8Null()
            Me(Me.tabletblStockFinish.ClassName8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName9Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.ClassName9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName9Null()
            Me(Me.tabletblStockFinish.ClassName9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName10Null() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.ClassName10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName10Null()
            Me(Me.tabletblStockFinish.ClassName10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDateNull() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.StartDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDateNull()
            Me(Me.tabletblStockFinish.StartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndDateNull() As Boolean
            Return Me.IsNull(Me.tabletblStockFinish.EndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndDateNull()
            Me(Me.tabletblStockFinish.EndDateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tblDayFinishSalesStockRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblDayFinishSalesStock As tblDayFinishSalesStockDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblDayFinishSalesStock = CType(Me.Table,tblDayFinishSalesStockDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishSalesStock.StartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishSalesStock' にある列 'StartDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishSalesStock.StartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishSalesStock.EndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishSalesStock' にある列 'EndDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishSalesStock.EndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesStockFluge() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishSalesStock.SalesStockFlugeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishSalesStock' にある列 'SalesStockFluge' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishSalesStock.SalesStockFlugeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SlipDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishSalesStock.SlipDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishSalesStock' にある列 'SlipDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishSalesStock.SlipDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TaxOutTotal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishSalesStock.TaxOutTotalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishSalesStock' にある列 'TaxOutTotal' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishSalesStock.TaxOutTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TaxPriceTotal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishSalesStock.TaxPriceTotalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishSalesStock' にある列 'TaxPriceTotal' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishSalesStock.TaxPriceTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TaxInTotal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishSalesStock.TaxInTotalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishSalesStock' にある列 'TaxInTotal' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishSalesStock.TaxInTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartDateNull() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishSalesStock.StartDateColumn)
        End Function
        
    End Class
    
End Class
