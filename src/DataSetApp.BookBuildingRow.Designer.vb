Option Strict Off
Option Explicit On

Partial Public Class DataSetApp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTableAccountStockbrokerRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccountName() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAccountStockbroker.AccountNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DataTableAccountStockbroker' にある列 'AccountName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAccountStockbroker.AccountNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StockbrokerCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAccountStockbroker.StockbrokerCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DataTableAccountStockbroker' にある列 'StockbrokerCode' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAccountStockbroker.StockbrokerCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ViewFlag() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDataTableAccountStockbroker.ViewFlagColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DataTableAccountStockbroker' にある列 'ViewFlag' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDataTableAccountStockbroker.ViewFlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAccountIDNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAccountStockbroker.AccountIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAccountIDNull()
            Me(Me.tableDataTableAccountStockbroker.AccountIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsListTextNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAccountStockbroker.ListTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetListTextNull()
            Me(Me.tableDataTableAccountStockbroker.ListTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAccountNameNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAccountStockbroker.AccountNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAccountNameNull()
            Me(Me.tableDataTableAccountStockbroker.AccountNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStockbrokerCodeNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAccountStockbroker.StockbrokerCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStockbrokerCodeNull()
            Me(Me.tableDataTableAccountStockbroker.StockbrokerCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsViewFlagNull() As Boolean
            Return Me.IsNull(Me.tableDataTableAccountStockbroker.ViewFlagColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetViewFlagNull()
            Me(Me.tableDataTableAccountStockbroker.ViewFlagColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BookBuildingRow
        Inherits Global.System.Data.DataRow
        
        Private tableBookBuilding As BookBuildingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBookBuilding = CType(Me.Table,BookBuildingDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BBID() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.BBIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'BBID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.BBIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StockName() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.StockNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'StockName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.StockNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MarketName() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.MarketNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'MarketName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.MarketNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Business() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.BusinessColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'Business' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.BusinessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PPDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.PPDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'PPDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.PPDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BBRFDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.BBRFDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'BBRFDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.BBRFDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BBTODate() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.BBTODateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'BBTODate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.BBTODateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OPDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.OPDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'OPDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.OPDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PEFRDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.PEFRDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'PEFRDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.PEFRDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PETODate() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.PETODateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'PETODate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.PETODateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MarketDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.MarketDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'MarketDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.MarketDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OfferNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.OfferNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'OfferNumber' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.OfferNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SaleNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.SaleNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'SaleNumber' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.SaleNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OANumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.OANumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'OANumber' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.OANumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PPFRPrice() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.PPFRPriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'PPFRPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.PPFRPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PPTOPrice() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.PPTOPriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'PPTOPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.PPTOPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OfferPrice() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.OfferPriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'OfferPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.OfferPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Comment() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.CommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'Comment' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.CommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NetLinkFlag() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.NetLinkFlagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'NetLinkFlag' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.NetLinkFlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BBRev() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.BBRevColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'BBRev' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.BBRevColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ViewFlag() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.ViewFlagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'ViewFlag' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.ViewFlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Unit() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.UnitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'Unit' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.UnitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StopFlag() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.StopFlagColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'StopFlag' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.StopFlagColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ForecastRank() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.ForecastRankColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'ForecastRank' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.ForecastRankColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FCFRPriceRate() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.FCFRPriceRateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'FCFRPriceRate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.FCFRPriceRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FCTOPriceRate() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.FCTOPriceRateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'FCTOPriceRate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.FCTOPriceRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BreakingRate() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.BreakingRateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'BreakingRate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.BreakingRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OpeningPrice() As String
            Get
                Try 
                    Return CType(Me(Me.tableBookBuilding.OpeningPriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'BookBuilding' にある列 'OpeningPrice' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableBookBuilding.OpeningPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBBIDNull() As Boolean
            Return Me.IsNull(Me.tableBookBuilding.BBIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBBIDNull()
            Me(Me.tableBookBuilding.BBIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsStockNameNull() As Boolean
            Return Me.IsNull(Me.tableBookBuilding.StockNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetStockNameNull()
            Me(Me.tableBookBuilding.StockNameColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
