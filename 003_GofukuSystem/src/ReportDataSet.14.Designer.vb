Partial Public Class ReportDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblDayFinishSalesStockRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartDateNull()
            Me(Me.tabletblDayFinishSalesStock.StartDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndDateNull() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishSalesStock.EndDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndDateNull()
            Me(Me.tabletblDayFinishSalesStock.EndDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalesStockFlugeNull() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishSalesStock.SalesStockFlugeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalesStockFlugeNull()
            Me(Me.tabletblDayFinishSalesStock.SalesStockFlugeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlipDateNull() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishSalesStock.SlipDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlipDateNull()
            Me(Me.tabletblDayFinishSalesStock.SlipDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaxOutTotalNull() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishSalesStock.TaxOutTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaxOutTotalNull()
            Me(Me.tabletblDayFinishSalesStock.TaxOutTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaxPriceTotalNull() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishSalesStock.TaxPriceTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaxPriceTotalNull()
            Me(Me.tabletblDayFinishSalesStock.TaxPriceTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTaxInTotalNull() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishSalesStock.TaxInTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTaxInTotalNull()
            Me(Me.tabletblDayFinishSalesStock.TaxInTotalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class tblDayFinishMoneyPayRow
        Inherits Global.System.Data.DataRow
        
        Private tabletblDayFinishMoneyPay As tblDayFinishMoneyPayDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblDayFinishMoneyPay = CType(Me.Table,tblDayFinishMoneyPayDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SlipDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.SlipDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'SlipDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.SlipDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.Total1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'Total1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.Total1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.Total2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'Total2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.Total2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.Total3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'Total3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.Total3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total4() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.Total4Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'Total4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.Total4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total5() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.Total5Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'Total5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.Total5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total6() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.Total6Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'Total6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.Total6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total7() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.Total7Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'Total7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.Total7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total8() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.Total8Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'Total8' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.Total8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total9() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.Total9Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'Total9' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.Total9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total10() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.Total10Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'Total10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.Total10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GrandTotal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.GrandTotalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'GrandTotal' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.GrandTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName1() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.ClassName1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'ClassName1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.ClassName1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName2() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.ClassName2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'ClassName2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.ClassName2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName3() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.ClassName3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'ClassName3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.ClassName3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName4() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.ClassName4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'ClassName4' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.ClassName4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName5() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.ClassName5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'ClassName5' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.ClassName5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName6() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.ClassName6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'ClassName6' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.ClassName6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName7() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.ClassName7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'ClassName7' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.ClassName7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName8() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.ClassName8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'ClassName8' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.ClassName8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName9() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.ClassName9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'ClassName9' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.ClassName9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassName10() As String
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.ClassName10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'ClassName10' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.ClassName10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.StartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'StartDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.StartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.EndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'EndDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.EndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesStockFluge() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletblDayFinishMoneyPay.SalesStockFlugeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'tblDayFinishMoneyPay' にある列 'SalesStockFluge' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tabletblDayFinishMoneyPay.SalesStockFlugeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSlipDateNull() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.SlipDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSlipDateNull()
            Me(Me.tabletblDayFinishMoneyPay.SlipDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal1Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.Total1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal1Null()
            Me(Me.tabletblDayFinishMoneyPay.Total1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal2Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.Total2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal2Null()
            Me(Me.tabletblDayFinishMoneyPay.Total2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal3Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.Total3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal3Null()
            Me(Me.tabletblDayFinishMoneyPay.Total3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal4Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.Total4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal4Null()
            Me(Me.tabletblDayFinishMoneyPay.Total4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal5Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.Total5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal5Null()
            Me(Me.tabletblDayFinishMoneyPay.Total5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal6Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.Total6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal6Null()
            Me(Me.tabletblDayFinishMoneyPay.Total6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal7Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.Total7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal7Null()
            Me(Me.tabletblDayFinishMoneyPay.Total7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal8Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.Total8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal8Null()
            Me(Me.tabletblDayFinishMoneyPay.Total8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal9Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.Total9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal9Null()
            Me(Me.tabletblDayFinishMoneyPay.Total9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotal10Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.Total10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotal10Null()
            Me(Me.tabletblDayFinishMoneyPay.Total10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGrandTotalNull() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.GrandTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGrandTotalNull()
            Me(Me.tabletblDayFinishMoneyPay.GrandTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName1Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.ClassName1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName1Null()
            Me(Me.tabletblDayFinishMoneyPay.ClassName1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName2Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.ClassName2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName2Null()
            Me(Me.tabletblDayFinishMoneyPay.ClassName2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName3Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.ClassName3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName3Null()
            Me(Me.tabletblDayFinishMoneyPay.ClassName3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName4Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.ClassName4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName4Null()
            Me(Me.tabletblDayFinishMoneyPay.ClassName4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName5Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.ClassName5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName5Null()
            Me(Me.tabletblDayFinishMoneyPay.ClassName5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName6Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.ClassName6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName6Null()
            Me(Me.tabletblDayFinishMoneyPay.ClassName6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName7Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.ClassName7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName7Null()
            Me(Me.tabletblDayFinishMoneyPay.ClassName7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName8Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.ClassName8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassName8Null()
            Me(Me.tabletblDayFinishMoneyPay.ClassName8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassName9Null() As Boolean
            Return Me.IsNull(Me.tabletblDayFinishMoneyPay.ClassName9Column)
        End Function
        
    End Class
    
End Class
