' Reads and writes the account, stockbroker, book-building, allotment and entry tables of a SQL
' Server Compact database through the command helpers inherited from ModelBaseClass. Each method
' builds its SQL text in a StringBuilder, binds caller values through the base class's
' ParameterStringSet, ParameterDecimalSet or ParameterDatetimeSet, and runs one statement with
' GetDataTable for reads or ExecuteCommand for writes. Reads copy each result column into a typed
' DataSetApp row with ToString. List methods return a filled typed table, while single-row lookups
' return one row or Nothing when nothing matches. The class holds no state beyond what the
' constructor hands to the base, and since each call runs exactly one statement, callers that
' remove or replace related rows decide the order of calls themselves.
Imports System.Text
Imports System.Data.SqlServerCe

Public Class ModelCommon
    Inherits ModelBaseClass

    ''' <summary>
    ''' The data access object goes straight to the base class, which owns it; this class adds no
    ''' fields, so every query below runs through whatever connection handling the base provides.
    ''' </summary>
    Sub New(ByVal DataAccessObject As SqlServerCeDataAccessClass)

        MyBase.New(DataAccessObject)

    End Sub

    ''' <summary>
    ''' ‘S―pŽŇƒŠƒXƒg‘Îۂ̌ں‚ğs‚¤B
    ''' </summary>
    ''' <param name="_AllView">‘S‘ÎۃtƒƒO</param>
    ''' <returns>DataTable</returns>
    ''' <remarks></remarks>
    Public Function SelectAccountList( _
        ByVal _AllView As Boolean) _
    As DataSetApp.DataTableAccountDataTable

        ' The raw result from GetDataTable is untyped, so each row is copied field by field into a
        ' new typed account table; the caller gets that typed table, never the raw one.
        Dim returnDataRow As New DataSetApp.DataTableAccountDataTable
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand

        With mySelectQuery
            .Append("SELECT * ")
            .Append("FROM   ACCOUNT ")

            ' Only when _AllView is False is the result narrowed to accounts whose VIEW_FLAG is
            ' the text '1'; passing True returns every account regardless of flag.
            If _AllView = False Then
                .Append("WHERE  VIEW_FLAG = '1' ")
            End If

            ' Sorting in SQL by VIEW_ORDER, together with adding rows in loop order below, means
            ' the returned table keeps display order without any sorting on the client.
            .Append("ORDER BY VIEW_ORDER")
        End With

        myCommand.CommandText = mySelectQuery.ToString

        Dim mySelectDataTable As DataTable = MyBase.GetDataTable(myCommand)

        '    'o—Í‚³‚¹‚éƒf[ƒ^
        For i As Integer = 0 To (mySelectDataTable.Rows.Count - 1)
            ' Every column goes through ToString, so a database NULL arrives as an empty string,
            ' because DBNull.ToString returns String.Empty, rather than as DBNull.
            Dim myRow As DataSetApp.DataTableAccountRow = returnDataRow.NewRow
            myRow.AccountID = mySelectDataTable.Rows(i).Item("ACCOUNT_ID").ToString
            myRow.AccountName = mySelectDataTable.Rows(i).Item("ACCOUNT_NAME").ToString
            myRow.StockbrokerCode = mySelectDataTable.Rows(i).Item("STOCKBROKER_CODE").ToString
            myRow.ViewOrder = mySelectDataTable.Rows(i).Item("VIEW_ORDER").ToString
            myRow.ViewFlag = mySelectDataTable.Rows(i).Item("VIEW_FLAG").ToString
            myRow.Comment = mySelectDataTable.Rows(i).Item("COMMENT").ToString
            ' With no matching rows the loop body never runs and an empty but typed table is
            ' returned, never Nothing.
            returnDataRow.Rows.Add(myRow)
        Next

        Return returnDataRow

    End Function

    ''' <summary>
    ''' ’Šª“X‘Î‰“Xƒ}ƒXƒ^ŒŸõ‚ğs‚¤B
    ''' </summary>
    ''' <param name="_BBID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectAllotStockbrokerList( _
        ByVal _BBId As String) _
    As DataSetApp.AllotStockbrokerDataTable

        ' Returns all allotment rows for one BB_ID, sorted by STOCKBROKER_CODE; an unknown or
        ' empty id simply yields an empty typed table.
        Dim returnDataRow As New DataSetApp.AllotStockbrokerDataTable
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand

        With mySelectQuery
            .Append("SELECT * ")
            .Append("FROM   ALLOT_STOCKBROKER ")
            .Append("WHERE  BB_ID       = @BBID ")
            .Append("ORDER BY STOCKBROKER_CODE ")
        End With

        myCommand.CommandText = mySelectQuery.ToString
        ' The id is bound as a parameter rather than spliced into the SQL text, so quotes or other
        ' characters inside _BBId cannot alter the statement.
        myCommand.Parameters.Add("@BBID", SqlDbType.NVarChar).Value = ParameterStringSet(_BBId, 0)

        Dim mySelectDataTable As DataTable = MyBase.GetDataTable(myCommand)

        '    'o—Í‚³‚¹‚éƒf[ƒ^
        For i As Integer = 0 To (mySelectDataTable.Rows.Count - 1)
            Dim myRow As DataSetApp.AllotStockbrokerRow = returnDataRow.NewRow
            myRow.BBID = mySelectDataTable.Rows(i).Item("BB_ID").ToString
            myRow.StockbrokerCode = mySelectDataTable.Rows(i).Item("STOCKBROKER_CODE").ToString
            myRow.AllotNumber = mySelectDataTable.Rows(i).Item("ALLOT_NUMBER").ToString
            returnDataRow.Rows.Add(myRow)
        Next

        Return returnDataRow

    End Function

    ''' <summary>
    ''' ’Šª“X‘Î‰“Xƒ}ƒXƒ^ŒŸõ‚ğs‚¤B
    ''' </summary>
    ''' <param name="_BBID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectAllotStockbroker( _
        ByVal _BBID As String,
        ByVal _StockbrokerCode As String) _
    As DataSetApp.AllotStockbrokerRow

        ' Looks up the single allotment row keyed by both BB_ID and STOCKBROKER_CODE. When several
        ' rows match, only the first one returned by the query is used, since the statement has no
        ' ORDER BY.
        Dim myTable As New DataSetApp.AllotStockbrokerDataTable
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand
        Dim myDataTable As New DataTable

        Dim myRow As DataSetApp.AllotStockbrokerRow

        With mySelectQuery
            .Append("SELECT * ")
            .Append("FROM   ALLOT_STOCKBROKER ")
            .Append("WHERE  BB_ID       = @BBID ")
            .Append("   AND STOCKBROKER_CODE = @StockbrokerCode ")
        End With

        'ƒtƒBƒ‹ƒ^ğŒŒ`
        myCommand.CommandText = mySelectQuery.ToString
        myCommand.Parameters.Add("@BBID", SqlDbType.NVarChar).Value = ParameterStringSet(_BBID, 0)
        myCommand.Parameters.Add("@StockbrokerCode", SqlDbType.NVarChar).Value = ParameterStringSet(_StockbrokerCode, 0)

        myDataTable = MyBase.GetDataTable(myCommand)
        ' The row comes from NewRow but is never added to myTable, so the caller receives a
        ' detached row; to persist it, it must go through InsertAllotStockbroker rather than a
        ' table update.
        myRow = myTable.NewRow

        ' No match yields Nothing instead of an empty row, so callers must test for Nothing before
        ' reading fields. Like the other single-row lookups, this is how a caller can tell whether
        ' a key already exists.
        If myDataTable.Rows.Count = 0 Then
            Return Nothing
        Else
            With myRow
                .BBID = myDataTable.Rows(0).Item("BB_ID").ToString
                .StockbrokerCode = myDataTable.Rows(0).Item("STOCKBROKER_CODE").ToString
                .AllotNumber = myDataTable.Rows(0).Item("ALLOT_NUMBER").ToString
            End With
        End If

        Return myRow

    End Function

    ''' <summary>
    ''' ’“XŒŸõ‚ğs‚¤B
    ''' </summary>
    ''' <param name="_StockbrokerCode">ƒR[ƒh</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectStockbroker( _
        ByVal _StockbrokerCode As String) _
    As DataSetApp.DataTableStockbrokerRow

        ' Fetches one stockbroker by code and maps six columns into a detached typed row, using
        ' the same NewRow-without-Add pattern as SelectAllotStockbroker.
        Dim myTable As New DataSetApp.DataTableStockbrokerDataTable
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand
        Dim myDataTable As New DataTable

        Dim myRow As DataSetApp.DataTableStockbrokerRow

        'SQLğŒ•¶
        With mySelectQuery
            .Append("SELECT * ")
            .Append("FROM   STOCKBROKER ")
            .Append("WHERE  STOCKBROKER_CODE = @StockbrokerCode ")
        End With

        myCommand.CommandText = mySelectQuery.ToString
        myCommand.Parameters.Add("@StockbrokerCode", SqlDbType.NVarChar).Value = ParameterStringSet(_StockbrokerCode, 0)

        myDataTable = MyBase.GetDataTable(myCommand)
        myRow = myTable.NewRow

        ' An unknown code returns Nothing; only the first matching row is read when more than one
        ' exists.
        If myDataTable.Rows.Count = 0 Then
            Return Nothing
        Else
            With myRow
                .StockbrokerCode = myDataTable.Rows(0).Item("STOCKBROKER_CODE").ToString
                .StockbrokerName = myDataTable.Rows(0).Item("STOCKBROKER_NAME").ToString
                .NetLinkFlag = myDataTable.Rows(0).Item("NET_LINK_FLAG").ToString
                .Comment = myDataTable.Rows(0).Item("COMMENT").ToString
                .LotteryAllocation = myDataTable.Rows(0).Item("LOTTERY_ALLOCATION").ToString
                .LotteryAllocationDF = myDataTable.Rows(0).Item("LOTTERY_ALLOCATION_DF").ToString
            End With
        End If

        Return myRow

    End Function

    ''' <summary>
    ''' ’Šª“XŒŸõ‚ğs‚¤B
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectStockbrokerList() _
    As DataSetApp.DataTableStockbrokerDataTable

        ' Returns every stockbroker with no filter, copying the same six columns that
        ' SelectStockbroker maps for a single row.
        Dim returnTable As New DataSetApp.DataTableStockbrokerDataTable
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand

        With mySelectQuery
            .Append("SELECT * ")
            .Append("FROM   STOCKBROKER ")
            ' Ordering here is by name, not code, so the list order differs from
            ' SelectAllotStockbrokerList, which sorts by STOCKBROKER_CODE.
            .Append("ORDER BY STOCKBROKER_NAME")
        End With

        myCommand.CommandText = mySelectQuery.ToString

        Dim mySelectDataTable As DataTable = MyBase.GetDataTable(myCommand)

        '    'o—Í‚³‚¹‚éƒf[ƒ^
        For i As Integer = 0 To (mySelectDataTable.Rows.Count - 1)
            Dim myRow As DataSetApp.DataTableStockbrokerRow = returnTable.NewRow
            myRow.StockbrokerCode = mySelectDataTable.Rows(i).Item("STOCKBROKER_CODE").ToString
            myRow.StockbrokerName = mySelectDataTable.Rows(i).Item("STOCKBROKER_NAME").ToString
            myRow.NetLinkFlag = mySelectDataTable.Rows(i).Item("NET_LINK_FLAG").ToString
            myRow.Comment = mySelectDataTable.Rows(i).Item("COMMENT").ToString
            myRow.LotteryAllocation = mySelectDataTable.Rows(i).Item("LOTTERY_ALLOCATION").ToString
            myRow.LotteryAllocationDF = mySelectDataTable.Rows(i).Item("LOTTERY_ALLOCATION_DF").ToString
            returnTable.Rows.Add(myRow)
        Next

        Return returnTable

    End Function

    ''' <summary>
    ''' Å‘å‚ÌAccountID‚ğ’l‚ğæ“¾‚·‚éB
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectAccountMaxId() As Integer

        ' Reports the largest ACCOUNT_ID currently stored; the value is read only, and nothing
        ' here reserves or increments it.
        Dim dt As New DataTable
        Dim sb As New StringBuilder

        With sb
            .Append("SELECT MAX(ACCOUNT_ID) AS MAXID ")
            .Append("FROM   ACCOUNT ")
        End With

        ' This call passes the SQL string directly to a GetDataTable overload, because the
        ' statement has no parameters to bind.
        dt = GetDataTable(sb.ToString())

        ' MAX over an empty ACCOUNT table still returns one row whose MAXID is NULL, so the DBNull
        ' test below is the branch that normally handles an empty table; the Rows.Count check only
        ' guards a result with no rows at all.
        If dt.Rows.Count = 0 Then
            Return 0
        Else
            If IsDBNull(dt.Rows(0)("MAXID")) Then
                Return 0
            Else
                ' For example, with ACCOUNT_ID values 1, 4 and 9 the query yields 9, which is read
                ' back as text and parsed to the Integer 9.
                Return Integer.Parse(dt.Rows(0)("MAXID").ToString())
            End If
        End If

    End Function

    ''' <summary>
    ''' Å‘å‚ÌViewOrder‚ğ’l‚ğæ“¾‚·‚éB
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectAccountMaxViewOrder() As Integer

        ' Same shape as SelectAccountMaxId but over VIEW_ORDER: an empty table gives 0, and
        ' otherwise the largest order value is returned, such as 12 when orders 3, 7 and 12 exist.
        Dim dt As New DataTable
        Dim sb As New StringBuilder

        With sb
            .Append("SELECT MAX(VIEW_ORDER) AS MAXVIEW_ORDER ")
            .Append("FROM   ACCOUNT ")
        End With

        dt = GetDataTable(sb.ToString())

        If dt.Rows.Count = 0 Then
            Return 0
        Else
            If IsDBNull(dt.Rows(0)("MAXVIEW_ORDER")) Then
                Return 0
            Else
                Return Integer.Parse(dt.Rows(0)("MAXVIEW_ORDER").ToString())
            End If
        End If

    End Function

    ''' <summary>
    ''' ƒAƒJƒEƒ“ƒg‚ğŒø—Í‚Ì‘}“ü‚ğs‚¤B
    ''' </summary>
    ''' <param name="_row">“ü—Í’l</param>
    ''' <remarks></remarks>
    Public Sub InsertAccount(ByVal _row As DataSetApp.DataTableAccountRow)

        ' ACCOUNT_ID is not generated here; the caller must supply it in _row.AccountID.
        ' SelectAccountMaxId exposes the current maximum that a new id can be based on.
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand

        With mySelectQuery
            .Append("INSERT INTO ACCOUNT(")
            .Append("    ACCOUNT_ID")
            .Append("   ,ACCOUNT_NAME")
            .Append("   ,STOCKBROKER_CODE")
            .Append("   ,VIEW_ORDER")
            .Append("   ,VIEW_FLAG")
            .Append("   ,COMMENT")
            .Append(" ) VALUES (")
            .Append("    @AccountId")
            .Append("   ,@AccountName")
            .Append("   ,@StockbrokerCode")
            .Append("   ,@ViewOrder")
            .Append("   ,@ViewFlag")
            .Append("   ,@Comment")
            .Append(")")
        End With

        myCommand.CommandText = mySelectQuery.ToString
        ' AccountID and ViewOrder are text on the typed row but bind to Int parameters, so each
        ' passes through ParameterDecimalSet before reaching the database. The numeric second
        ' arguments to the helpers differ from column to column.
        myCommand.Parameters.Add("@AccountId", SqlDbType.Int).Value = ParameterDecimalSet(_row.AccountID, 0)
        myCommand.Parameters.Add("@AccountName", SqlDbType.NVarChar).Value = ParameterStringSet(_row.AccountName, 100)
        myCommand.Parameters.Add("@StockbrokerCode", SqlDbType.NVarChar).Value = ParameterStringSet(_row.StockbrokerCode, 7)
        myCommand.Parameters.Add("@ViewOrder", SqlDbType.Int).Value = ParameterDecimalSet(_row.ViewOrder, 0)
        myCommand.Parameters.Add("@ViewFlag", SqlDbType.NVarChar).Value = ParameterStringSet(_row.ViewFlag, 1)
        myCommand.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = ParameterStringSet(_row.Comment, 300)

        MyBase.ExecuteCommand(myCommand)

    End Sub

    ''' <summary>
    ''' ƒAƒJƒEƒ“ƒgİ’è‚Ìî•ñ‚ğXV‚·‚éB
    ''' </summary>
    ''' <param name="_row">“ü—Í’l</param>
    ''' <remarks></remarks>
    Public Sub UpdateAccount( _
        ByVal _row As DataSetApp.DataTableAccountRow)

        ' Only ACCOUNT_NAME, STOCKBROKER_CODE and VIEW_FLAG are rewritten. VIEW_ORDER and COMMENT
        ' keep their stored values whatever _row holds, and an id with no matching row changes
        ' nothing.
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand

        With mySelectQuery
            .Append("UPDATE ACCOUNT SET ")
            .Append("    ACCOUNT_NAME       = @AccountName ")
            .Append("   ,STOCKBROKER_CODE   = @StockbrokerCode ")
            .Append("   ,VIEW_FLAG          = @ViewFlag ")
            .Append("WHERE ")
            .Append("   ACCOUNT_ID = @AccountId")
        End With

        myCommand.CommandText = mySelectQuery.ToString
        myCommand.Parameters.Add("@AccountName", SqlDbType.NVarChar).Value = ParameterStringSet(_row.AccountName, 100)
        myCommand.Parameters.Add("@StockbrokerCode", SqlDbType.NVarChar).Value = ParameterStringSet(_row.StockbrokerCode, 7)
        myCommand.Parameters.Add("@ViewFlag", SqlDbType.NVarChar).Value = ParameterStringSet(_row.ViewFlag, 1)
        ' The key parameter is added last, after the SET values, in the same order the
        ' placeholders appear in the statement text.
        myCommand.Parameters.Add("@AccountId", SqlDbType.Int).Value = ParameterDecimalSet(_row.AccountID, 0)

        MyBase.ExecuteCommand(myCommand)

    End Sub

    ''' <summary>
    ''' ƒAƒJƒEƒ“ƒgİ’è‚ğíœ‚·‚éB
    ''' </summary>
    ''' <param name="_AccountId">ID</param>
    ''' <remarks></remarks>
    Public Sub DeleteAccount( _
        ByVal _AccountId As String)

        ' Removes only the ACCOUNT row; ENTRY rows for that account are untouched here and are
        ' removed by DeleteEntry with the same id.
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand

        With mySelectQuery
            .Append("DELETE ACCOUNT ")
            .Append("WHERE  ")
            .Append("       ACCOUNT_ID = @AccountId ")
        End With

        myCommand.CommandText = mySelectQuery.ToString
        ' The id arrives as a string and is bound as an Int through ParameterDecimalSet, matching
        ' how InsertAccount binds the same column.
        myCommand.Parameters.Add("@AccountId", SqlDbType.Int).Value = ParameterDecimalSet(_AccountId, 0)

        MyBase.ExecuteCommand(myCommand)

    End Sub

    ''' <summary>
    ''' “ü‹Ø”z•ªî•ñƒf[ƒ^‚ğíœ‚·‚éB
    ''' </summary>
    ''' <param name="_AccountId">AccountId</param>
    ''' <remarks></remarks>
    Public Sub DeleteEntry( _
        ByVal _AccountId As String)

        ' Deletes every ENTRY row for the account across all BB_IDs, not a single entry; the
        ' single-entry key (BB_ID plus ACCOUNT_ID) is used only by SelectEntry and UpdateEntry.
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand

        With mySelectQuery
            .Append("DELETE ENTRY ")
            .Append("WHERE  ")
            .Append("       ACCOUNT_ID = @AccountId ")
        End With

        myCommand.CommandText = mySelectQuery.ToString
        myCommand.Parameters.Add("@AccountId", SqlDbType.Int).Value = ParameterDecimalSet(_AccountId, 0)

        MyBase.ExecuteCommand(myCommand)

    End Sub

    ''' <summary>
    ''' ’Šª“XŒğİ•ÓİŒŸõ‚ğs‚¤B
    ''' </summary>
    ''' <param name="_BBID">’Šª“XŒğİ•ÓİƒR[ƒh</param>
    ''' <returns>DataTable</returns>
    ''' <remarks></remarks>
    Public Function SelectBookBuilding(ByVal _BBID As String) As DataSetApp.BookBuildingRow

        ' Reads one book-building row by BB_ID and maps 28 columns. This is the only read in the
        ' class that fills UNIT, FC_FR_PRICE_RATE, FC_TO_PRICE_RATE and BREAKING_RATE.
        Dim myTable As New DataSetApp.BookBuildingDataTable
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand
        Dim myDataTable As New DataTable

        Dim myRow As DataSetApp.BookBuildingRow

        'SQLğŒ•¶
        With mySelectQuery
            .Append("SELECT * ")
            .Append("FROM   BOOK_BUILDING ")
            .Append("WHERE  BB_ID = @BBID ")
        End With

        myCommand.CommandText = mySelectQuery.ToString
        myCommand.Parameters.Add("@BBID", SqlDbType.NVarChar).Value = ParameterStringSet(_BBID, 0)

        myDataTable = MyBase.GetDataTable(myCommand)
        myRow = myTable.NewRow

        'o—Í‚³‚¹‚éƒf[ƒ^
        If myDataTable.Rows.Count = 0 Then
            ' A missing BB_ID returns Nothing; callers reading fields from the result must check
            ' for it first.
            Return Nothing
        Else
            With myRow
                .BBID = myDataTable.Rows(0).Item("BB_ID").ToString
                .StockName = myDataTable.Rows(0).Item("STOCK_NAME").ToString
                .MarketName = myDataTable.Rows(0).Item("MARKET_NAME").ToString
                .Business = myDataTable.Rows(0).Item("BUSINESS").ToString
                .PPDate = myDataTable.Rows(0).Item("PP_DATE").ToString
                .BBRFDate = myDataTable.Rows(0).Item("BB_FR_DATE").ToString
                .BBTODate = myDataTable.Rows(0).Item("BB_TO_DATE").ToString
                .OPDate = myDataTable.Rows(0).Item("OP_DATE").ToString
                .PEFRDate = myDataTable.Rows(0).Item("PE_FR_DATE").ToString
                .PETODate = myDataTable.Rows(0).Item("PE_TO_DATE").ToString
                .MarketDate = myDataTable.Rows(0).Item("MARKET_DATE").ToString
                .OfferNumber = myDataTable.Rows(0).Item("OFFER_NUMBER").ToString
                .SaleNumber = myDataTable.Rows(0).Item("SALE_NUMBER").ToString
                .OANumber = myDataTable.Rows(0).Item("OVER_ALLOTMENT_NUMBER").ToString
                .PPFRPrice = myDataTable.Rows(0).Item("PP_FR_PRICE").ToString
                .PPTOPrice = myDataTable.Rows(0).Item("PP_TO_PRICE").ToString
                .OfferPrice = myDataTable.Rows(0).Item("OFFER_PRICE").ToString
                .Comment = myDataTable.Rows(0).Item("COMMENT").ToString
                .NetLinkFlag = myDataTable.Rows(0).Item("NET_LINK_FLAG").ToString
                .BBRev = myDataTable.Rows(0).Item("BB_REV").ToString
                .ViewFlag = myDataTable.Rows(0).Item("VIEW_FLAG").ToString
                .Unit = myDataTable.Rows(0).Item("UNIT").ToString
                .StopFlag = myDataTable.Rows(0).Item("STOP_FLAG").ToString
                .ForecastRank = myDataTable.Rows(0).Item("FORECAST_RANK").ToString
                .FCFRPriceRate = myDataTable.Rows(0).Item("FC_FR_PRICE_RATE").ToString
                .FCTOPriceRate = myDataTable.Rows(0).Item("FC_TO_PRICE_RATE").ToString
                .BreakingRate = myDataTable.Rows(0).Item("BREAKING_RATE").ToString
                .OpeningPrice = myDataTable.Rows(0).Item("OPENING_PRICE").ToString
                ' The return sits inside the With block, so the function exits here for a found
                ' row; no path reaches the end of the function.
                Return myRow
            End With
        End If

    End Function

    ''' <summary>
    ''' Á‚³‚ê‚Ä‚¢‚È‚¢BBID‚Ì‚¤‚¿Å‚à‘å‚«‚ÈBBID‚ğæ“¾‚·‚éB
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectNextMaxBBId() As String
        ' Produces a candidate BB_ID by taking the largest stored id at or above
        ' MANUAL_ENTRY_MIN_BBID and adding one. The value is only computed and returned; a row
        ' carrying it exists only once InsertBookBuilding writes one.
        Dim returnDataRow As New DataSetApp.BookBuildingDataTable
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand
        Dim dt As New DataTable

        '    'SQLğŒ•¶
        With mySelectQuery
            .Append("SELECT MAX(BB_ID) AS BB_ID ")
            .Append("FROM   BOOK_BUILDING ")
            .Append("WHERE  BB_ID >= @BBID")
        End With
        ' Ids under this floor are ignored, so the result never drops beneath it.
        myCommand.Parameters.Add("@BBID", SqlDbType.NVarChar).Value = ParameterStringSet(MANUAL_ENTRY_MIN_BBID, 0)
        myCommand.CommandText = mySelectQuery.ToString
        dt = MyBase.GetDataTable(myCommand)

        ' When no id reaches the floor, MAX returns NULL, which ToString turns into an empty
        ' string. IsNumeric of that is False, so the floor itself is returned; any non-numeric
        ' maximum falls back the same way.
        If dt.Rows.Count = 0 Then
            Return MANUAL_ENTRY_MIN_BBID
        Else
            If IsNumeric(dt.Rows(0)("BB_ID").ToString) Then
                ' For example, a largest qualifying id of "1005" becomes the Long 1005 and the
                ' method returns "1006". Going through Long rather than Integer leaves room for
                ' ids beyond the Integer range.
                Return (CLng(dt.Rows(0)("BB_ID").ToString) + 1).ToString()
            Else
                Return MANUAL_ENTRY_MIN_BBID
            End If
        End If

    End Function

    ''' <summary>
    ''' ’Šª“XŒğİ•ÓİƒŠƒXƒg‚ğæ“¾B
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectBookBuildingList( _
        ByVal _ViewFlag As Boolean) _
    As DataSetApp.BookBuildingDataTable

        ' The flag picks one of two VIEW_FLAG groups; unlike SelectAccountList, neither value
        ' returns every row.
        Dim returnDataRow As New DataSetApp.BookBuildingDataTable
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand

        'SQLğŒ•¶
        With mySelectQuery
            .Append("SELECT * ")
            .Append("FROM   BOOK_BUILDING ")
            .Append("WHERE  ")
            ' True selects rows whose VIEW_FLAG is '0' and False selects '1', so the Boolean does
            ' not map directly onto the stored text.
            If _ViewFlag = True Then
                .Append("   VIEW_FLAG = '0' ")
            Else
                .Append("   VIEW_FLAG = '1' ")
            End If
            ' Ties on MARKET_DATE fall back to BB_TO_DATE and then BB_ID, so rows sharing both
            ' dates still come back in a repeatable order.
            .Append("ORDER BY MARKET_DATE , BB_TO_DATE , BB_ID")
        End With

        myCommand.CommandText = mySelectQuery.ToString

        Dim mySelectDataTable As DataTable = MyBase.GetDataTable(myCommand)

        '    'o—Í‚³‚¹‚éƒf[ƒ^
        For i As Integer = 0 To (mySelectDataTable.Rows.Count - 1)
            ' UNIT, FC_FR_PRICE_RATE, FC_TO_PRICE_RATE and BREAKING_RATE are not copied here, so
            ' those fields stay at the new row's defaults; code that needs them must call
            ' SelectBookBuilding for the row.
            Dim myRow As DataSetApp.BookBuildingRow = returnDataRow.NewRow
            myRow.BBID = mySelectDataTable.Rows(i).Item("BB_ID").ToString
            myRow.StockName = mySelectDataTable.Rows(i).Item("STOCK_NAME").ToString
            myRow.MarketName = mySelectDataTable.Rows(i).Item("MARKET_NAME").ToString
            myRow.Business = mySelectDataTable.Rows(i).Item("BUSINESS").ToString
            myRow.PPDate = mySelectDataTable.Rows(i).Item("PP_DATE").ToString
            myRow.BBRFDate = mySelectDataTable.Rows(i).Item("BB_FR_DATE").ToString
            myRow.BBTODate = mySelectDataTable.Rows(i).Item("BB_TO_DATE").ToString
            myRow.OPDate = mySelectDataTable.Rows(i).Item("OP_DATE").ToString
            myRow.PEFRDate = mySelectDataTable.Rows(i).Item("PE_FR_DATE").ToString
            myRow.PETODate = mySelectDataTable.Rows(i).Item("PE_TO_DATE").ToString
            myRow.MarketDate = mySelectDataTable.Rows(i).Item("MARKET_DATE").ToString
            myRow.OfferNumber = mySelectDataTable.Rows(i).Item("OFFER_NUMBER").ToString
            myRow.SaleNumber = mySelectDataTable.Rows(i).Item("SALE_NUMBER").ToString
            myRow.OANumber = mySelectDataTable.Rows(i).Item("OVER_ALLOTMENT_NUMBER").ToString
            myRow.PPFRPrice = mySelectDataTable.Rows(i).Item("PP_FR_PRICE").ToString
            myRow.PPTOPrice = mySelectDataTable.Rows(i).Item("PP_TO_PRICE").ToString
            myRow.OfferPrice = mySelectDataTable.Rows(i).Item("OFFER_PRICE").ToString
            myRow.ForecastRank = mySelectDataTable.Rows(i).Item("FORECAST_RANK").ToString
            myRow.OpeningPrice = mySelectDataTable.Rows(i).Item("OPENING_PRICE").ToString
            myRow.Comment = mySelectDataTable.Rows(i).Item("COMMENT").ToString
            myRow.NetLinkFlag = mySelectDataTable.Rows(i).Item("NET_LINK_FLAG").ToString
            myRow.BBRev = mySelectDataTable.Rows(i).Item("BB_REV").ToString
            myRow.ViewFlag = mySelectDataTable.Rows(i).Item("VIEW_FLAG").ToString
            myRow.StopFlag = mySelectDataTable.Rows(i).Item("STOP_FLAG").ToString

            returnDataRow.Rows.Add(myRow)
        Next

        Return returnDataRow

    End Function

    ''' <summary>
    ''' ƒAƒJƒEƒ“ƒgBD
    ''' </summary>
    ''' <param name="_AccountID">ƒAƒJƒEƒ“ƒgID</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectAccount( _
        ByVal _AccountID As Integer) _
    As DataSetApp.DataTableAccountRow

        ' Fetches one account by numeric id and maps the same six columns as SelectAccountList
        ' into a detached row, or returns Nothing when the id is absent.
        Dim myTable As New DataSetApp.DataTableAccountDataTable
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand
        Dim myDataTable As New DataTable

        Dim myRow As DataSetApp.DataTableAccountRow

        'SQLğŒ•¶
        With mySelectQuery
            .Append("SELECT * ")
            .Append("FROM   ACCOUNT ")
            .Append("WHERE  ACCOUNT_ID  = @AccountID")
        End With

        'ƒtƒBƒ‹ƒ^ğŒŒ`
        myCommand.CommandText = mySelectQuery.ToString
        ' The Integer id is turned into a string with CStr only because ParameterDecimalSet takes
        ' text; it is bound back as an Int parameter.
        myCommand.Parameters.Add("@AccountID", SqlDbType.Int).Value = ParameterDecimalSet(CStr(_AccountID), 0)

        myDataTable = MyBase.GetDataTable(myCommand)
        myRow = myTable.NewRow

        If myDataTable.Rows.Count = 0 Then
            Return Nothing
        Else
            With myRow
                .AccountID = myDataTable.Rows(0).Item("ACCOUNT_ID").ToString
                .AccountName = myDataTable.Rows(0).Item("ACCOUNT_NAME").ToString
                .StockbrokerCode = myDataTable.Rows(0).Item("STOCKBROKER_CODE").ToString
                .ViewOrder = myDataTable.Rows(0).Item("VIEW_ORDER").ToString
                .ViewFlag = myDataTable.Rows(0).Item("VIEW_FLAG").ToString
                .Comment = myDataTable.Rows(0).Item("COMMENT").ToString
            End With
        End If

        Return myRow

    End Function

    ''' <summary>
    ''' “ü‹Ø”z•Ö“à—eŒŸõ
    ''' </summary>
    ''' <param name="_BBID">BBID</param>
    ''' <param name="_AccountID">ƒAƒJƒEƒ“ƒgID</param>
    ''' <returns>“ü‹Ø”z•Ö“à—e</returns>
    ''' <remarks></remarks>
    Public Function SelectEntry( _
        ByVal _BBID As String, _
        ByVal _AccountID As String) _
    As DataSetApp.EntryRow

        ' An entry is identified by the pair BB_ID and ACCOUNT_ID; this lookup returns that pair's
        ' first row, or Nothing when it has no entry yet.
        Dim myTable As New DataSetApp.EntryDataTable
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand
        Dim myDataTable As New DataTable

        Dim myRow As DataSetApp.EntryRow

        'SQLğŒ•¶
        With mySelectQuery
            .Append("SELECT * ")
            .Append("FROM   ENTRY ")
            .Append("WHERE  BB_ID       = @BBID ")
            .Append("   AND ACCOUNT_ID  = @AccountID")
        End With

        'ƒtƒBƒ‹ƒ^ğŒŒ`
        myCommand.CommandText = mySelectQuery.ToString
        myCommand.Parameters.Add("@BBID", SqlDbType.NVarChar).Value = ParameterStringSet(_BBID, 0)
        ' Here the account id is bound as NVarChar text, whereas InsertEntry and UpdateEntry bind
        ' the same column through ParameterDecimalSet as Int.
        myCommand.Parameters.Add("@AccountID", SqlDbType.NVarChar).Value = ParameterStringSet(_AccountID, 0)

        myDataTable = MyBase.GetDataTable(myCommand)
        myRow = myTable.NewRow

        If myDataTable.Rows.Count = 0 Then
            Return Nothing
        Else
            With myRow
                .BBID = myDataTable.Rows(0).Item("BB_ID").ToString
                .AccountID = myDataTable.Rows(0).Item("ACCOUNT_ID").ToString
                .Stance = myDataTable.Rows(0).Item("STANCE").ToString
                .EntryNumber = myDataTable.Rows(0).Item("ENTRY_NUMBER").ToString
                .Comment = myDataTable.Rows(0).Item("COMMENT").ToString
            End With
        End If

        Return myRow

    End Function

    ''' <summary>
    ''' “ü‹Ø”z•Ö“à—eƒf[ƒ^‚ğ‘}“ü‚·‚éB
    ''' </summary>
    ''' <param name="_row">“ü‹Ø”z•Ö“à—eî•ñ</param>
    ''' <remarks></remarks>
    Public Sub InsertEntry(ByVal _row As DataSetApp.EntryRow)

        ' Adds a new entry for a BB_ID and account pair. Nothing here checks for an existing row,
        ' so a caller deciding between this and UpdateEntry can first test SelectEntry for
        ' Nothing.
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand

        With mySelectQuery
            .Append("INSERT INTO ENTRY(")
            .Append("    BB_ID")
            .Append("   ,ACCOUNT_ID")
            .Append("   ,STANCE")
            .Append("   ,ENTRY_NUMBER")
            .Append("   ,COMMENT")
            .Append(" ) VALUES (")
            .Append("    @BBID")
            .Append("   ,@AccountID")
            .Append("   ,@Stance")
            .Append("   ,@EntryNumber")
            .Append("   ,@Comment")
            .Append(")")
        End With

        myCommand.CommandText = mySelectQuery.ToString
        myCommand.Parameters.Add("@BBID", SqlDbType.NVarChar).Value = ParameterStringSet(_row.BBID, 20)
        myCommand.Parameters.Add("@AccountID", SqlDbType.Int).Value = ParameterDecimalSet(_row.AccountID, 0)
        myCommand.Parameters.Add("@Stance", SqlDbType.NVarChar).Value = ParameterStringSet(_row.Stance, 0)
        ' ENTRY_NUMBER is a Decimal parameter while STANCE and COMMENT are text; the comment uses
        ' a different second argument here than in UpdateEntry, which passes 0.
        myCommand.Parameters.Add("@EntryNumber", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.EntryNumber, 0)
        myCommand.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = ParameterStringSet(_row.Comment, 30)

        MyBase.ExecuteCommand(myCommand)

    End Sub

    ''' <summary>
    ''' “ü‹Ø”z•Ö“à—eƒf[ƒ^‚ğXV‚·‚éB
    ''' </summary>
    ''' <param name="_row">“ü‹Ø”z•Ö“à—eî•ñ</param>
    ''' <remarks></remarks>
    Public Sub UpdateEntry(ByVal _row As DataSetApp.EntryRow)

        ' Rewrites STANCE, ENTRY_NUMBER and COMMENT for an existing BB_ID and account pair. When
        ' the pair has no row, zero rows change and no entry is created.
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand

        With mySelectQuery
            .Append("UPDATE ENTRY SET ")
            .Append("    STANCE         = @Stance")
            .Append("   ,ENTRY_NUMBER   = @EntryNumber")
            .Append("   ,COMMENT        = @Comment ")
            .Append("WHERE  BB_ID       = @BBID")
            .Append("   AND ACCOUNT_ID  = @AccountID")
        End With

        myCommand.CommandText = mySelectQuery.ToString
        myCommand.Parameters.Add("@Stance", SqlDbType.NVarChar).Value = ParameterStringSet(_row.Stance, 0)
        myCommand.Parameters.Add("@EntryNumber", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.EntryNumber, 0)
        myCommand.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = ParameterStringSet(_row.Comment, 0)
        myCommand.Parameters.Add("@BBID", SqlDbType.NVarChar).Value = ParameterStringSet(_row.BBID, 0)
        myCommand.Parameters.Add("@AccountId", SqlDbType.Int).Value = ParameterDecimalSet(_row.AccountID, 0)

        MyBase.ExecuteCommand(myCommand)

    End Sub

    ''' <summary>
    ''' ’Šª“XŒğİ•ÓİƒŠƒXƒg‚ğ‘}“ü‚·‚éB
    ''' </summary>
    ''' <param name="_row">’Šª“XŒğİ•ÓİŒğİî•ñ</param>
    ''' <remarks></remarks>
    Public Sub InsertBookBuilding(ByVal _row As DataSetApp.BookBuildingRow)

        ' Writes a full book-building row with all 28 columns read by SelectBookBuilding. BB_ID is
        ' taken from _row as given, for example a value produced by SelectNextMaxBBId.
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand

        With mySelectQuery
            .Append("INSERT INTO BOOK_BUILDING(")
            .Append("    BB_ID")
            .Append("   ,STOCK_NAME")
            .Append("   ,MARKET_NAME")
            .Append("   ,BUSINESS")
            .Append("   ,PP_DATE")
            .Append("   ,BB_FR_DATE")
            .Append("   ,BB_TO_DATE")
            .Append("   ,OP_DATE")
            .Append("   ,PE_FR_DATE")
            .Append("   ,PE_TO_DATE")
            .Append("   ,MARKET_DATE")
            .Append("   ,OFFER_NUMBER")
            .Append("   ,SALE_NUMBER")
            .Append("   ,OVER_ALLOTMENT_NUMBER")
            .Append("   ,OFFER_PRICE")
            .Append("   ,COMMENT")
            .Append("   ,NET_LINK_FLAG")
            .Append("   ,BB_REV")
            .Append("   ,PP_FR_PRICE")
            .Append("   ,PP_TO_PRICE")
            .Append("   ,VIEW_FLAG")
            .Append("   ,UNIT")
            .Append("   ,STOP_FLAG")
            .Append("   ,FORECAST_RANK")
            .Append("   ,FC_FR_PRICE_RATE")
            .Append("   ,FC_TO_PRICE_RATE")
            .Append("   ,BREAKING_RATE")
            .Append("   ,OPENING_PRICE")
            .Append(" ) VALUES (")
            .Append("    @BBID")
            .Append("   ,@StockName")
            .Append("   ,@MarketName")
            .Append("   ,@Business")
            .Append("   ,@PPDate")
            .Append("   ,@BBRFDate")
            .Append("   ,@BBTODate")
            .Append("   ,@OPDate")
            .Append("   ,@PEFRDate")
            .Append("   ,@PETODate")
            .Append("   ,@MarketDate")
            .Append("   ,@OfferNumber")
            .Append("   ,@SaleNumber")
            .Append("   ,@OANumber")
            .Append("   ,@OfferPrice")
            .Append("   ,@Comment")
            .Append("   ,@NetLinkFlag")
            .Append("   ,@BBRev")
            .Append("   ,@PPFRPrice")
            .Append("   ,@PPTOPrice")
            .Append("   ,@ViewFlag")
            .Append("   ,@Unit")
            .Append("   ,@StopFlag")
            .Append("   ,@ForecastRank")
            .Append("   ,@FCFRPriceRate")
            .Append("   ,@FCTOPriceRate")
            .Append("   ,@BreakingRate")
            .Append("   ,@OpeningPrice")
            .Append(")")
        End With

        myCommand.CommandText = mySelectQuery.ToString
        myCommand.Parameters.Add("@BBID", SqlDbType.NVarChar).Value = ParameterStringSet(_row.BBID, 0)
        myCommand.Parameters.Add("@StockName", SqlDbType.NVarChar).Value = ParameterStringSet(_row.StockName, 0)
        myCommand.Parameters.Add("@MarketName", SqlDbType.NVarChar).Value = ParameterStringSet(_row.MarketName, 0)
        myCommand.Parameters.Add("@Business", SqlDbType.NVarChar).Value = ParameterStringSet(_row.Business, 0)
        ' The seven date columns go through ParameterDatetimeSet, the only place in the class that
        ' binds DateTime parameters; the row fields themselves hold text.
        myCommand.Parameters.Add("@PPDate", SqlDbType.DateTime).Value = ParameterDatetimeSet(_row.PPDate)
        myCommand.Parameters.Add("@BBRFDate", SqlDbType.DateTime).Value = ParameterDatetimeSet(_row.BBRFDate)
        myCommand.Parameters.Add("@BBTODate", SqlDbType.DateTime).Value = ParameterDatetimeSet(_row.BBTODate)
        myCommand.Parameters.Add("@OPDate", SqlDbType.DateTime).Value = ParameterDatetimeSet(_row.OPDate)
        myCommand.Parameters.Add("@PEFRDate", SqlDbType.DateTime).Value = ParameterDatetimeSet(_row.PEFRDate)
        myCommand.Parameters.Add("@PETODate", SqlDbType.DateTime).Value = ParameterDatetimeSet(_row.PETODate)
        myCommand.Parameters.Add("@MarketDate", SqlDbType.DateTime).Value = ParameterDatetimeSet(_row.MarketDate)
        myCommand.Parameters.Add("@OfferNumber", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.OfferNumber, 0)
        myCommand.Parameters.Add("@SaleNumber", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.SaleNumber, 0)
        myCommand.Parameters.Add("@OANumber", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.OANumber, 0)
        myCommand.Parameters.Add("@PPFRPrice", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.PPFRPrice, 0)
        myCommand.Parameters.Add("@PPTOPrice", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.PPTOPrice, 0)
        myCommand.Parameters.Add("@OfferPrice", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.OfferPrice, 0)
        myCommand.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = ParameterStringSet(_row.Comment, 0)
        myCommand.Parameters.Add("@NetLinkFlag", SqlDbType.NVarChar).Value = ParameterStringSet(_row.NetLinkFlag, 0)
        ' BB_REV binds as Int while the offer, sale, over-allotment and price columns above it
        ' bind as Decimal, each through ParameterDecimalSet.
        myCommand.Parameters.Add("@BBRev", SqlDbType.Int).Value = ParameterDecimalSet(_row.BBRev, 0)
        myCommand.Parameters.Add("@ViewFlag", SqlDbType.NVarChar).Value = ParameterStringSet(_row.ViewFlag, 0)
        myCommand.Parameters.Add("@Unit", SqlDbType.Decimal).Value = ParameterStringSet(_row.Unit, 0)
        myCommand.Parameters.Add("@StopFlag", SqlDbType.NVarChar).Value = ParameterStringSet(_row.StopFlag, 0)

        myCommand.Parameters.Add("@ForecastRank", SqlDbType.NVarChar).Value = ParameterStringSet(_row.ForecastRank, 0)
        myCommand.Parameters.Add("@FCFRPriceRate", SqlDbType.Decimal).Value = ParameterStringSet(_row.FCFRPriceRate, 0)
        myCommand.Parameters.Add("@FCTOPriceRate", SqlDbType.Decimal).Value = ParameterStringSet(_row.FCTOPriceRate, 0)
        myCommand.Parameters.Add("@BreakingRate", SqlDbType.Decimal).Value = ParameterStringSet(_row.BreakingRate, 0)
        myCommand.Parameters.Add("@OpeningPrice", SqlDbType.Decimal).Value = ParameterStringSet(_row.OpeningPrice, 0)

        MyBase.ExecuteCommand(myCommand)

    End Sub

    ''' <summary>
    ''' ’Šª“X‘Î‰“XId‚ğ‘}“ü‚·‚éB
    ''' </summary>
    ''' <param name="_row">’Šª“X‘Î‰“X‚Ìî•ñ</param>
    ''' <remarks></remarks>
    Public Sub InsertAllotStockbroker(ByVal _row As DataSetApp.AllotStockbrokerRow)

        ' Adds one allotment for a BB_ID and stockbroker code. Together with
        ' DeleteAllotStockbroker, a BB_ID's full allotment set can be replaced by deleting first
        ' and then inserting each row.
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand

        With mySelectQuery
            .Append("INSERT INTO ALLOT_STOCKBROKER(")
            .Append("    BB_ID")
            .Append("   ,STOCKBROKER_CODE")
            .Append("   ,ALLOT_NUMBER")
            .Append(" ) VALUES (")
            .Append("    @BBID")
            .Append("   ,@StockbrokerCode")
            .Append("   ,@AllotNumber")
            .Append(")")
        End With

        myCommand.CommandText = mySelectQuery.ToString
        myCommand.Parameters.Add("@BBID", SqlDbType.NVarChar).Value = ParameterStringSet(_row.BBID, 0)
        myCommand.Parameters.Add("@StockbrokerCode", SqlDbType.NVarChar).Value = ParameterStringSet(_row.StockbrokerCode, 0)
        myCommand.Parameters.Add("@AllotNumber", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.AllotNumber, 0)

        MyBase.ExecuteCommand(myCommand)

    End Sub

    ''' <summary>
    ''' ’Šª“X‘Î‰“XId‚ğíœ‚·‚éB
    ''' </summary>
    ''' <param name="_BBID">BBID</param>
    ''' <remarks></remarks>
    Public Sub DeleteAllotStockbroker( _
        ByVal _BBID As String)

        ' Removes every allotment row for the BB_ID, whatever its stockbroker code; an id with no
        ' rows changes nothing.
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand

        With mySelectQuery
            .Append("DELETE ALLOT_STOCKBROKER ")
            .Append("WHERE  ")
            .Append("       BB_ID = @BBID ")
        End With

        myCommand.CommandText = mySelectQuery.ToString
        myCommand.Parameters.Add("@BBID", SqlDbType.NVarChar).Value = ParameterStringSet(_BBID, 0)

        MyBase.ExecuteCommand(myCommand)

    End Sub

    ''' <summary>
    ''' ’Šª“XŒğİ•ÓİƒŠƒXƒg‚ğíœ‚·‚éB
    ''' </summary>
    ''' <param name="_BBID"></param>
    ''' <remarks></remarks>
    Public Sub DeleteBookBuilding( _
        ByVal _BBID As String)

        ' Removes only the BOOK_BUILDING row. Allotments for the same BB_ID are cleared separately
        ' by DeleteAllotStockbroker, and no method here deletes ENTRY rows by BB_ID.
        Dim mySelectQuery As New StringBuilder
        Dim myCommand As New SqlCeCommand

        With mySelectQuery
            .Append("DELETE BOOK_BUILDING ")
            .Append("WHERE  ")
            .Append("       BB_ID = @BBID ")
        End With

        myCommand.CommandText = mySelectQuery.ToString
        myCommand.Parameters.Add("@BBID", SqlDbType.NVarChar).Value = ParameterStringSet(_BBID, 0)

        MyBase.ExecuteCommand(myCommand)

    End Sub

End Class
