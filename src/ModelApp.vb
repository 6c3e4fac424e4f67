' Reads and upgrades the schema of a SQL Server Compact database that holds book-building records,
' accounts and stockbroker settings, and reads and writes those records. Every query is built as
' text in a StringBuilder and run through the inherited GetDataTable or ExecuteCommand.
' GetDBVersion reads the version stored in the GENERAL table. The VersionUp methods depend on
' order: 1100 creates GENERAL and the lottery and UNIT columns, 1200 inserts a broker row using
' those columns, and 1300 adds the columns that UpdateBookBuildingNetData writes. The remaining
' methods update rows keyed by BB_ID, ACCOUNT_ID or STOCKBROKER_CODE, or copy query results into
' typed DataSetApp tables.
Imports System.Data.SqlServerCe

Public Class ModelApp
    Inherits ModelBaseClass

    ''' <summary>
    ''' Hands the data-access object to the base constructor; this class declares no fields, so all
    ''' state lives in the base class.
    ''' </summary>
    Public Sub New(ByVal DataAccessObject As SqlServerCeDataAccessClass)
        MyBase.New(DataAccessObject)
    End Sub

#Region "データベース：バージョンアップ"
    ''' <summary>
    ''' データベースのバージョンを確認する。
    ''' </summary>
    ''' <returns>バージョン番号</returns>
    ''' <remarks></remarks>
    Public Function GetDBVersion() As String
        Dim dsd As New DataSetApp.BookBuildingDataTable
        Dim sb1 As New System.Text.StringBuilder
        Dim cmd As New SqlCeCommand
        Dim dt As New DataTable

        ' Any exception is caught and reported as version 1001. One case is a database where
        ' GENERAL does not exist yet, because only VersionUp1100 creates it.
        Try

            With sb1
                .Append("SELECT ITEM_VALUE1 ")
                .Append("FROM   GENERAL ")
                .Append("WHERE  ITEM_CODE = @ITEM_CODE ")

            End With

            ' The key is bound as a parameter, and VERSION is the same ITEM_CODE that every
            ' VersionUp method writes.
            cmd.Parameters.Add("@ITEM_CODE", SqlDbType.NVarChar).Value = ParameterStringSet("VERSION", 0)

            cmd.CommandText = sb1.ToString
            dt = GetDataTable(cmd)

            ' A missing VERSION row also gives 1001, the same value as the error path, so a
            ' missing table and a missing row look the same to callers.
            If dt.Rows.Count = 0 Then
                Return "1001"
            End If

            ' Only the first row is read, and the primary key on ITEM_CODE allows at most one
            ' match. The result is the stored text, such as 1300 after VersionUp1300.
            Return dt.Rows(0)("ITEM_VALUE1")


        Catch ex As Exception
            ' 異常終了時の処理
            Return "1001"
        End Try

    End Function
    ''' <summary>
    ''' バージョン1300UP
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VersionUp1300()
        ' One builder and one command are reused for every statement, so each step clears the text
        ' and the parameters before building its own SQL.
        Dim sb As New Text.StringBuilder
        Dim cmd As New SqlCeCommand

        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()

        'テーブル定義の変更
        With sb
            ' Each new column is added by its own ALTER TABLE, run at once, and none checks
            ' whether the column already exists. This method therefore expects a database still at
            ' version 1200.
            .Append("ALTER TABLE BOOK_BUILDING ")
            .Append("   ADD STOP_FLAG nvarchar(1) NULL ")
        End With

        'SQL
        cmd.CommandText = sb.ToString()

        ExecuteCommand(cmd)

        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()

        'テーブル定義の変更
        With sb
            .Append("ALTER TABLE BOOK_BUILDING ")
            ' Every column added here is nullable, so existing rows accept the change without
            ' values. FORECAST_RANK holds up to five characters.
            .Append("   ADD FORECAST_RANK nvarchar(5) NULL ")
        End With

        'SQL
        cmd.CommandText = sb.ToString()

        ExecuteCommand(cmd)

        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()

        'テーブル定義の変更
        With sb
            .Append("ALTER TABLE BOOK_BUILDING ")
            ' The rate and price columns are money, and UpdateBookBuildingNetData binds Decimal
            ' parameters for them.
            .Append("   ADD FC_FR_PRICE_RATE money NULL ")
        End With

        'SQL
        cmd.CommandText = sb.ToString()

        ExecuteCommand(cmd)

        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()

        'テーブル定義の変更
        With sb
            .Append("ALTER TABLE BOOK_BUILDING ")
            .Append("   ADD FC_TO_PRICE_RATE money NULL ")
        End With

        'SQL
        cmd.CommandText = sb.ToString()

        ExecuteCommand(cmd)
        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()

        'テーブル定義の変更
        With sb
            .Append("ALTER TABLE BOOK_BUILDING ")
            .Append("   ADD BREAKING_RATE money NULL ")
        End With

        'SQL
        cmd.CommandText = sb.ToString()

        ExecuteCommand(cmd)

        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()

        'テーブル定義の変更
        With sb
            .Append("ALTER TABLE BOOK_BUILDING ")
            .Append("   ADD OPENING_PRICE money NULL ")
        End With

        'SQL
        cmd.CommandText = sb.ToString()

        ExecuteCommand(cmd)


        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()

        'データの更新
        With sb
            ' There is no WHERE clause, so STOP_FLAG is set to '0' on every existing row. This
            ' must run after the ALTER that created the column; otherwise the column does not
            ' exist yet.
            .Append("UPDATE BOOK_BUILDING SET ")
            .Append("    STOP_FLAG     = '0' ")
        End With

        'SQL
        cmd.CommandText = sb.ToString()

        ExecuteCommand(cmd)

        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()

        'データの更新
        With sb
            ' The version is written only after all the schema and data statements above have been
            ' issued.
            .Append("UPDATE GENERAL SET ")
            .Append("    ITEM_VALUE1    = '1300' ")
            .Append("WHERE ")
            .Append("   ITEM_CODE       = 'VERSION' ")
        End With

        'SQL
        cmd.CommandText = sb.ToString()

        ExecuteCommand(cmd)

    End Sub
    ''' <summary>
    ''' バージョン1200UP
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VersionUp1200()
        Dim sb As New Text.StringBuilder
        Dim cmd As New SqlCeCommand
        Dim dt As New DataTable

        ' SQL
        sb.Clear()
        ' The broker code is checked first, so the insert is skipped when the row already exists.
        With sb
            .Append("SELECT STOCKBROKER_CODE ")
            .Append("FROM   STOCKBROKER ")
            .Append("WHERE  STOCKBROKER_CODE = 'KK00052' ")
        End With
        cmd.CommandText = sb.ToString()
        dt = GetDataTable(cmd)
        ' Zero rows means the code is absent. The insert fills LOTTERY_ALLOCATION and
        ' LOTTERY_ALLOCATION_DF, which exist only after VersionUp1100 has run.
        If dt.Rows.Count = 0 Then
            sb.Clear()
            cmd.Parameters.Clear()
            With sb
                .Append("INSERT INTO STOCKBROKER(")
                .Append("    STOCKBROKER_CODE ")
                .Append("   ,STOCKBROKER_NAME ")
                .Append("   ,NET_LINK_FLAG ")
                .Append("   ,COMMENT ")
                .Append("   ,LOTTERY_ALLOCATION ")
                .Append("   ,LOTTERY_ALLOCATION_DF ")
                .Append(" ) VALUES (")
                .Append("    'KK00052'")
                .Append("   ,'岡三オンライン証券'")
                .Append("   ,'1'")
                .Append("   ,NULL")
                .Append("   ,1")
                .Append("   ,1")
                .Append(")")
            End With
            'SQL
            cmd.CommandText = sb.ToString()
            ExecuteCommand(cmd)
        End If

        ' This runs whether or not the insert happened, so the version becomes 1200 either way.
        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()

        'データの更新
        With sb
            .Append("UPDATE GENERAL SET ")
            .Append("    ITEM_VALUE1    = '1200' ")
            .Append("WHERE ")
            .Append("   ITEM_CODE       = 'VERSION' ")
        End With

        'SQL
        cmd.CommandText = sb.ToString()

        ExecuteCommand(cmd)

    End Sub

    ''' <summary>
    ''' バージョン1100UP
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VersionUp1100()
        Dim sb As New Text.StringBuilder
        Dim cmd As New SqlCeCommand

        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()
        'テーブル定義の変更
        With sb
            ' Creates the key-value table that GetDBVersion and the later upgrades read and write.
            ' Before this runs, GetDBVersion can only fall back to 1001.
            .Append("CREATE TABLE GENERAL (")
            .Append("   ITEM_CODE   nvarchar(20) NOT NULL,  ")
            .Append("   ITEM_VALUE1 nvarchar(20) NULL,      ")
            .Append("   ITEM_VALUE2 nvarchar(20) NULL,      ")
            .Append("   ITEM_VALUE3 nvarchar(20) NULL       ")
            .Append(") ")
        End With
        'SQL
        cmd.CommandText = sb.ToString()
        ExecuteCommand(cmd)

        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()
        'テーブル定義の変更
        With sb
            ' The primary key on ITEM_CODE makes GetDBVersion's single-row read sound and rejects
            ' a second VERSION row.
            .Append("ALTER TABLE GENERAL ")
            .Append("   ADD CONSTRAINT PK_GENERAL ")
            .Append("    PRIMARY KEY (ITEM_CODE)")
        End With
        'SQL
        cmd.CommandText = sb.ToString()
        ExecuteCommand(cmd)


        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()
        'データの登録
        With sb
            ' The VERSION row is seeded at 1100 here, before the remaining columns below are
            ' added, rather than at the end as in the later upgrades.
            .Append("INSERT INTO GENERAL(")
            .Append("    ITEM_CODE")
            .Append("   ,ITEM_VALUE1")
            .Append("   ,ITEM_VALUE2")
            .Append("   ,ITEM_VALUE3")
            .Append(" ) VALUES (")
            .Append("    'VERSION'")
            .Append("   ,'1100'")
            .Append("   ,NULL")
            .Append("   ,NULL")
            .Append(")")
        End With
        'SQL
        cmd.CommandText = sb.ToString()
        ExecuteCommand(cmd)


        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()
        'テーブル定義の変更
        With sb
            .Append("ALTER TABLE BOOK_BUILDING ")
            .Append("   ADD UNIT money NULL ")
        End With
        'SQL
        cmd.CommandText = sb.ToString()
        ExecuteCommand(cmd)


        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()
        'テーブル定義の変更
        With sb
            ' numeric(8,2) holds six digits before the point and two after, so list values such as
            ' 0.45 and 0.15 are stored exactly.
            .Append("ALTER TABLE STOCKBROKER ")
            .Append("   ADD LOTTERY_ALLOCATION numeric(8,2) NULL ")
        End With
        'SQL
        cmd.CommandText = sb.ToString()
        ExecuteCommand(cmd)

        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()
        'テーブル定義の変更
        With sb
            .Append("ALTER TABLE STOCKBROKER ")
            .Append("   ADD LOTTERY_ALLOCATION_DF numeric(8,2) NULL ")
        End With
        'SQL
        cmd.CommandText = sb.ToString()
        ExecuteCommand(cmd)

        ' CodeList and LotteryAllocationList are parallel arrays: index ct in one pairs with index
        ' ct in the other, so index 1 pairs the second code with 0.45. Edits must keep both lists
        ' the same length and order, or the loop reads past the end of the shorter one.
        Dim CodeList() As String = {"KK00040", "KK00044", "KK00052", "KK00053", "KK00061", "KK00066", "KK00069", "KK00082", "KK00094", "KK00108", "KK00117", "KK00130", "KK00142", "KK00143", "KK00164", "KK00165", _
                                    "KK00186", "KK00188", "KK00195", "KK00220", "KK02251", "KK02336", "KK02633", "KT00140", "HK00001", "KT00006", "KT00008", "KT00011", "KT00021", "KT00024", "KT00026", "KT00035", _
                                    "KT00064", "KT00065", "KT00067", "KT00077", "KT00105", "KT00110", "KT00114", "KT00115", "KT00121", "KT00125", "KT00127", "KT00128", "KT00131", "KT00134", "KT00138", "KT00148", _
                                    "KT00167", "KT00169", "KT00175", "KT00181", "KT00182", "KT00199", "KT01771", "TK00001", "TK00005", "TK00006", "TK00010", "TK00020", "TK00021", "HR00003", "HR00014", "KN00006", _
                                    "KN00014", "KN00015", "KN00020", "KN00024", "KN00026", "KN00031", "KN00033", "CH00006", "CH00007", "CH00020", "SK00003", "FK00005", "FK00075", "OK00001"}

        Dim LotteryAllocationList() As String = {"0.1", "0.45", "0.1", "0.1", "1", "0.1", "0.1", "0.1", "0.1", "0.15", "0.1", "0.1", "0.1", "0.1", "1", "1", "0.1", "0.1", "0.1", "0.1", "0.1", _
                                                 "0.1", "0.1", "0.1", "1", "0.1", "0.1", "0.1", "1", "0.1", "0.1", "0.1", "1", "0.1", "0.1", "0.1", "0.1", "0.1", "0.1", "0.1", "0.1", "0.1", "0.1", _
                                                 "0.1", "0.1", "1", "0.1", "0.1", "0.1", "0.1", "0.1", "0.1", "0.1", "0.1", "0.1", "1", "1", "1", "0.1", "0.1", "0.1", "0.1", "0.1", "0.1", _
                                                 "0.1", "0.1", "0.1", "0.1", "0.1", "0.1", "0.1", "0.1", "0.1", "0.1", "1", "0.1", "0.1", "0.1"}

        ' The loop bound comes from CodeList. A code with no STOCKBROKER row matches nothing and
        ' is skipped without error.
        For ct As Integer = 0 To CodeList.Length - 1
            sb.Clear()
            ' SQL
            cmd.Parameters.Clear()
            'データの更新
            With sb
                ' Both columns get the same value, so LOTTERY_ALLOCATION starts equal to
                ' LOTTERY_ALLOCATION_DF. UpdateLotteryAllocation later changes only the first
                ' column.
                .Append("UPDATE STOCKBROKER SET ")
                .Append("    LOTTERY_ALLOCATION     = @LOTTERY_ALLOCATION ")
                .Append("   ,LOTTERY_ALLOCATION_DF  = @LOTTERY_ALLOCATION_DF ")
                .Append("WHERE ")
                .Append("   STOCKBROKER_CODE = @STOCKBROKER_CODE")
            End With
            'SQL
            cmd.CommandText = sb.ToString()

            ' The string values pass through ParameterDecimalSet and are bound as Decimal. The
            ' three parameters are added again on each pass, which is why Clear must run first;
            ' otherwise the names would be duplicated.
            cmd.Parameters.Add("@LOTTERY_ALLOCATION", SqlDbType.Decimal).Value = ParameterDecimalSet(LotteryAllocationList(ct), 0)
            cmd.Parameters.Add("@LOTTERY_ALLOCATION_DF", SqlDbType.Decimal).Value = ParameterDecimalSet(LotteryAllocationList(ct), 0)
            cmd.Parameters.Add("@STOCKBROKER_CODE", SqlDbType.NVarChar).Value = ParameterStringSet(CodeList(ct), 0)

            ExecuteCommand(cmd)
        Next

        sb.Clear()
        ' SQL
        cmd.Parameters.Clear()
        'データの更新
        With sb
            ' There is no WHERE clause, so UNIT becomes 100 on every book-building row that
            ' already exists.
            .Append("UPDATE BOOK_BUILDING SET ")
            .Append("    UNIT     = 100 ")
        End With
        'SQL
        cmd.CommandText = sb.ToString()
        ExecuteCommand(cmd)

    End Sub
#End Region


    ''' <summary>
    ''' 口座名の重複をチェックする
    ''' </summary>
    ''' <param name="_accountName">口座名</param>
    ''' <param name="_accountId">口座ID</param>  
    ''' <returns>重複していたか：True/重複あり、False/重複なし</returns>
    ''' <remarks></remarks>
    Public Function IsAccountNameDuplicate(ByVal _accountName As String, ByVal _accountId As String) As Boolean
        Dim dsd As New DataSetApp.BookBuildingDataTable
        Dim sb1 As New System.Text.StringBuilder
        Dim cmd As New SqlCeCommand
        Dim _dt As New DataTable

        With sb1
            .Append("SELECT COUNT(ACCOUNT_ID) AS COUNT_NUM ")
            .Append("FROM   ACCOUNT ")
            .Append("WHERE  ACCOUNT_NAME = @ACCOUNT_NAME ")
            ' With an empty _accountId, every account with the name is counted. With an ID, that
            ' account's own row is excluded, so keeping an account's current name is not reported
            ' as a duplicate. Nothing does not equal String.Empty here, so it takes the exclusion
            ' branch.
            If String.Empty.Equals(_accountId) Then
            Else
                .Append(" AND   ACCOUNT_ID <> @ACCOUNT_ID")
            End If
        End With

        cmd.Parameters.Add("@ACCOUNT_NAME", SqlDbType.NVarChar).Value = ParameterStringSet(_accountName, 0)
        ' The same test is repeated so that @ACCOUNT_ID is bound exactly when the SQL text refers
        ' to it.
        If String.Empty.Equals(_accountId) Then
        Else
            cmd.Parameters.Add("@ACCOUNT_ID", SqlDbType.NVarChar).Value = ParameterStringSet(_accountId, 0)
        End If
        cmd.CommandText = sb1.ToString
        _dt = GetDataTable(cmd)

        ' COUNT without GROUP BY returns one row, so the empty and non-numeric branches are
        ' fallbacks. The result comes from COUNT_NUM: 0 gives False, and 2 matching rows gives
        ' True.
        If _dt.Rows.Count = 0 Then
            'データがない
            Return False
        End If
        If IsNumeric(_dt.Rows(0)("COUNT_NUM")) Then
            If _dt.Rows(0)("COUNT_NUM") = 0 Then
                Return False
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' 口座の表示順を更新
    ''' </summary>
    ''' <param name="_AccountID">対象口座ID</param>
    ''' <param name="_ViewOrder">表示順</param>
    ''' <remarks></remarks>
    Public Sub UpdateAccountViewOrder(ByVal _AccountID As String, ByVal _ViewOrder As Integer)
        Dim sb As New Text.StringBuilder
        Dim cmd As New SqlCeCommand

        ' SQL
        With sb
            ' SelectEntryAccountList and SelectAccountStockbrokerList both sort by VIEW_ORDER, so
            ' this value sets the account's position in those lists.
            .Append("UPDATE ACCOUNT SET ")
            .Append("   VIEW_ORDER      = @ViewOrder ")
            .Append("WHERE  ACCOUNT_ID  = @ACCOUNT_ID ")
        End With

        cmd.CommandText = sb.ToString()
        ' The Integer passes through ParameterDecimalSet but is bound as Int. If no row has the
        ' given ACCOUNT_ID, nothing changes.
        cmd.Parameters.Add("@ViewOrder", SqlDbType.Int).Value = ParameterDecimalSet(_ViewOrder, 0)
        cmd.Parameters.Add("@ACCOUNT_ID", SqlDbType.NVarChar).Value = ParameterStringSet(_AccountID, 0)
        ExecuteCommand(cmd)
    End Sub
    ''' <summary>
    ''' 抽選配分を更新
    ''' </summary>
    ''' <param name="_StockbrokerCode">対象証券会社コード</param>
    ''' <param name="_LotteryAllocation">抽選配分</param>
    ''' <remarks></remarks>
    Public Sub UpdateLotteryAllocation(ByVal _StockbrokerCode As String, ByVal _LotteryAllocation As Decimal)
        Dim sb As New Text.StringBuilder
        Dim cmd As New SqlCeCommand

        ' SQL
        With sb
            ' Only LOTTERY_ALLOCATION changes; LOTTERY_ALLOCATION_DF keeps its seeded value.
            ' SelectEntryAccountList reads the column written here.
            .Append("UPDATE STOCKBROKER SET ")
            .Append("   LOTTERY_ALLOCATION      = @LOTTERY_ALLOCATION ")
            .Append("WHERE  STOCKBROKER_CODE    = @STOCKBROKER_CODE ")
        End With

        cmd.CommandText = sb.ToString()
        cmd.Parameters.Add("@LOTTERY_ALLOCATION", SqlDbType.Decimal).Value = ParameterDecimalSet(_LotteryAllocation, 0)
        cmd.Parameters.Add("@STOCKBROKER_CODE", SqlDbType.NVarChar).Value = ParameterStringSet(_StockbrokerCode, 0)
        ExecuteCommand(cmd)
    End Sub


    ''' <summary>
    ''' 最新のブックビルディングデータの更新
    ''' </summary>
    ''' <param name="_row">ブックビルディング行</param>
    ''' <remarks></remarks>
    Public Sub UpdateBookBuildingNetData(ByVal _row As DataSetApp.BookBuildingRow)
        Dim sb As New Text.StringBuilder
        Dim cmd As New SqlCeCommand

        ' SQL
        With sb
            ' Overwrites every listed column of the row matched by BB_ID from the typed row.
            ' COMMENT and VIEW_FLAG are not in the list, so values set by
            ' UpdateBookBuildingComment and UpdateBookBuildingArchive are kept.
            .Append("UPDATE BOOK_BUILDING SET ")
            .Append("    STOCK_NAME             = @StockName ")
            .Append("   ,MARKET_NAME            = @MarketName ")
            .Append("   ,BUSINESS               = @Business ")
            .Append("   ,PP_DATE                = @PPDate ")
            .Append("   ,BB_FR_DATE             = @BBRFDate ")
            .Append("   ,BB_TO_DATE             = @BBTODate ")
            .Append("   ,OP_DATE                = @OPDate ")
            .Append("   ,PE_FR_DATE             = @PEFRDate ")
            .Append("   ,PE_TO_DATE             = @PETODate ")
            .Append("   ,MARKET_DATE            = @MarketDate ")
            .Append("   ,OFFER_NUMBER           = @OfferNumber ")
            .Append("   ,SALE_NUMBER            = @SaleNumber ")
            .Append("   ,OVER_ALLOTMENT_NUMBER  = @OANumber ")
            .Append("   ,OFFER_PRICE            = @OfferPrice ")
            .Append("   ,BB_REV                 = @BBRev ")
            .Append("   ,PP_FR_PRICE            = @PPFRPrice ")
            .Append("   ,PP_TO_PRICE            = @PPTOPrice ")
            .Append("   ,UNIT                   = @Unit ")
            .Append("   ,STOP_FLAG              = @StopFlag ")
            .Append("   ,FORECAST_RANK          = @ForecastRank ")
            .Append("   ,FC_FR_PRICE_RATE       = @FCFRPriceRate ")
            .Append("   ,FC_TO_PRICE_RATE       = @FCTOPriceRate ")
            .Append("   ,BREAKING_RATE          = @BreakingRate ")
            .Append("   ,OPENING_PRICE          = @OpeningPrice ")
            .Append("WHERE  BB_ID       = @BBID")
        End With

        cmd.CommandText = sb.ToString()
        ' Parameters are bound by name, so their order here need not follow the SET clause, but
        ' each name must match its placeholder exactly, as @BBRFDate does.
        cmd.Parameters.Add("@BBID", SqlDbType.NVarChar).Value = ParameterStringSet(_row.BBID, 0)

        cmd.Parameters.Add("@StockName", SqlDbType.NVarChar).Value = ParameterStringSet(_row.StockName, 0)
        cmd.Parameters.Add("@MarketName", SqlDbType.NVarChar).Value = ParameterStringSet(_row.MarketName, 0)
        cmd.Parameters.Add("@Business", SqlDbType.NVarChar).Value = ParameterStringSet(_row.Business, 0)
        ' The date parameters use ParameterDatetimeSet, which takes only the value, unlike the
        ' string and decimal helpers.
        cmd.Parameters.Add("@PPDate", SqlDbType.DateTime).Value = ParameterDatetimeSet(_row.PPDate)
        cmd.Parameters.Add("@BBRFDate", SqlDbType.DateTime).Value = ParameterDatetimeSet(_row.BBRFDate)
        cmd.Parameters.Add("@BBTODate", SqlDbType.DateTime).Value = ParameterDatetimeSet(_row.BBTODate)
        cmd.Parameters.Add("@OPDate", SqlDbType.DateTime).Value = ParameterDatetimeSet(_row.OPDate)
        cmd.Parameters.Add("@PEFRDate", SqlDbType.DateTime).Value = ParameterDatetimeSet(_row.PEFRDate)
        cmd.Parameters.Add("@PETODate", SqlDbType.DateTime).Value = ParameterDatetimeSet(_row.PETODate)
        cmd.Parameters.Add("@MarketDate", SqlDbType.DateTime).Value = ParameterDatetimeSet(_row.MarketDate)
        cmd.Parameters.Add("@OfferNumber", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.OfferNumber, 0)
        cmd.Parameters.Add("@SaleNumber", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.SaleNumber, 0)
        cmd.Parameters.Add("@OANumber", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.OANumber, 0)
        cmd.Parameters.Add("@PPFRPrice", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.PPFRPrice, 0)
        cmd.Parameters.Add("@PPTOPrice", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.PPTOPrice, 0)
        cmd.Parameters.Add("@OfferPrice", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.OfferPrice, 0)
        cmd.Parameters.Add("@BBRev", SqlDbType.Int).Value = ParameterDecimalSet(_row.BBRev, 0)
        ' UNIT exists only after VersionUp1100. STOP_FLAG, FORECAST_RANK, the two rates,
        ' BREAKING_RATE and OPENING_PRICE exist only after VersionUp1300, so this statement needs
        ' a database at version 1300.
        cmd.Parameters.Add("@Unit", SqlDbType.Decimal).Value = ParameterDecimalSet(_row.Unit, 0)
        cmd.Parameters.Add("@StopFlag", SqlDbType.NVarChar).Value = ParameterStringSet(_row.StopFlag, 0)
        cmd.Parameters.Add("@ForecastRank", SqlDbType.NVarChar).Value = ParameterStringSet(_row.ForecastRank, 0)
        cmd.Parameters.Add("@FCFRPriceRate", SqlDbType.Decimal).Value = ParameterStringSet(_row.FCFRPriceRate, 0)
        cmd.Parameters.Add("@FCTOPriceRate", SqlDbType.Decimal).Value = ParameterStringSet(_row.FCTOPriceRate, 0)
        cmd.Parameters.Add("@BreakingRate", SqlDbType.Decimal).Value = ParameterStringSet(_row.BreakingRate, 0)
        cmd.Parameters.Add("@OpeningPrice", SqlDbType.Decimal).Value = ParameterStringSet(_row.OpeningPrice, 0)

        ExecuteCommand(cmd)

    End Sub
    ''' <summary>
    ''' ブックビルディングコメントの更新
    ''' </summary>
    ''' <param name="_BBID">BBID</param>
    ''' <param name="_comment">コメント</param>
    ''' <remarks></remarks>
    Public Sub UpdateBookBuildingComment(ByVal _BBID As String, ByVal _comment As String)
        Dim sb As New Text.StringBuilder
        Dim cmd As New SqlCeCommand

        ' SQL
        With sb
            ' Only COMMENT changes for the given BB_ID; the columns that UpdateBookBuildingNetData
            ' writes are left as they are.
            .Append("UPDATE BOOK_BUILDING SET ")
            .Append("   COMMENT         = @Comment ")
            .Append("WHERE  BB_ID       = @BBID ")
        End With

        cmd.CommandText = sb.ToString()
        cmd.Parameters.Add("@Comment", SqlDbType.NVarChar).Value = ParameterStringSet(_comment, 0)
        cmd.Parameters.Add("@BBID", SqlDbType.NVarChar).Value = ParameterStringSet(_BBID, 0)
        ExecuteCommand(cmd)

    End Sub
    ''' <summary>
    ''' ブックビルディング表示状態の更新
    ''' </summary>
    ''' <param name="_BBID">BBID</param>
    ''' <param name="_Status">ステータス：Archive,Delete</param>
    ''' <remarks></remarks>
    Public Sub UpdateBookBuildingArchive(ByVal _BBID As String, ByVal _Status As String)
        Dim sb As New Text.StringBuilder
        Dim cmd As New SqlCeCommand

        ' SQL
        With sb
            .Append("UPDATE BOOK_BUILDING SET ")
            .Append("   VIEW_FLAG       = @ViewFlag ")
            .Append("WHERE  BB_ID       = @BBID ")
        End With

        cmd.CommandText = sb.ToString()
        ' Maps the status text to VIEW_FLAG: Archive gives 1, Delete gives 2, and anything else,
        ' such as an empty string or Nothing, gives 0. The row itself is never removed, only
        ' flagged.
        If _Status = "Archive" Then
            cmd.Parameters.Add("@ViewFlag", SqlDbType.NVarChar).Value = ParameterStringSet("1", 0)
        ElseIf _Status = "Delete" Then
            cmd.Parameters.Add("@ViewFlag", SqlDbType.NVarChar).Value = ParameterStringSet("2", 0)
        Else
            cmd.Parameters.Add("@ViewFlag", SqlDbType.NVarChar).Value = ParameterStringSet("0", 0)
        End If

        cmd.Parameters.Add("@BBID", SqlDbType.NVarChar).Value = ParameterStringSet(_BBID, 0)
        ExecuteCommand(cmd)

    End Sub

    ''' <summary>
    ''' 口座リストの取得
    ''' </summary>
    ''' <returns>DataSetApp.EntryAccountDataTable</returns>
    ''' <remarks></remarks>
    Public Function SelectEntryAccountList(ByVal _BBID As String) As DataSetApp.EntryAccountDataTable
        Dim dsd As New DataSetApp.EntryAccountDataTable
        Dim sb1 As New System.Text.StringBuilder
        Dim cmd As New SqlCeCommand
        Dim _dt As DataTable

        With sb1
            ' ACCOUNT drives the query, and the CASE expressions turn missing joined values into
            ' empty strings, which the loop below tests after ToString.
            .Append("SELECT ACC.ACCOUNT_ID              , ")
            .Append("       ACC.ACCOUNT_NAME            , ")
            .Append("       CASE WHEN ENT.STANCE                IS NULL THEN '' ELSE ENT.STANCE             END AS STANCE           , ")
            .Append("       CASE WHEN ENT.ENTRY_NUMBER          IS NULL THEN '' ELSE ENT.ENTRY_NUMBER       END AS ENTRY_NUMBER     , ")
            .Append("       CASE WHEN ENT.COMMENT               IS NULL THEN '' ELSE ENT.COMMENT            END AS COMMENT          , ")
            .Append("       CASE WHEN ALS.STOCKBROKER_CODE      IS NULL THEN '' ELSE ALS.STOCKBROKER_CODE   END AS STOCKBROKER_CODE , ")
            .Append("       CASE WHEN ALS.ALLOT_NUMBER          IS NULL THEN '' ELSE ALS.ALLOT_NUMBER       END AS ALLOT_NUMBER     , ")
            .Append("       CASE WHEN STB.LOTTERY_ALLOCATION    IS NULL THEN '' ELSE STB.LOTTERY_ALLOCATION END AS LOTTERY_ALLOCATION ")
            .Append("FROM   ACCOUNT AS ACC  ")
            ' The BB_ID condition sits in the ON clauses. Moved into WHERE, it would drop accounts
            ' that have no ENTRY or ALLOT_STOCKBROKER row for this book-building.
            .Append("       LEFT OUTER JOIN ENTRY               AS ENT ")
            .Append("  ON   ACC.ACCOUNT_ID  = ENT.ACCOUNT_ID ")
            .Append("   AND ENT.BB_ID       = @BBID ")
            .Append("       LEFT OUTER JOIN ALLOT_STOCKBROKER   AS ALS ")
            .Append("  ON   ACC.STOCKBROKER_CODE    = ALS.STOCKBROKER_CODE ")
            .Append("   AND ALS.BB_ID               = @BBID ")
            ' STOCKBROKER is joined without BB_ID because LOTTERY_ALLOCATION is a per-broker
            ' setting, the one UpdateLotteryAllocation writes.
            .Append("       LEFT OUTER JOIN STOCKBROKER         AS STB ")
            .Append("  ON   ACC.STOCKBROKER_CODE    = STB.STOCKBROKER_CODE ")
            ' Only accounts with VIEW_FLAG '1' are listed, ordered by the value that
            ' UpdateAccountViewOrder sets.
            .Append("WHERE  ACC.VIEW_FLAG   = '1' ")
            .Append("ORDER BY ACC.VIEW_ORDER")
        End With
        cmd.CommandText = sb1.ToString

        ' @BBID appears twice in the text but is bound once, since both placeholders share the
        ' name.
        cmd.Parameters.Add("@BBID", SqlDbType.NVarChar).Value = ParameterStringSet(_BBID, 0)
        _dt = GetDataTable(cmd)

        For ct As Integer = 0 To _dt.Rows.Count - 1
            Dim row As DataSetApp.EntryAccountRow = dsd.NewRow
            row.AccountID = _dt.Rows(ct)("ACCOUNT_ID").ToString
            row.AccountName = _dt.Rows(ct)("ACCOUNT_NAME").ToString
            ' Stance is derived: no allotment broker and no stance gives 99, an allotment broker
            ' with no stance gives 0, and a stored stance is always kept. For example, a row whose
            ' ALLOT_STOCKBROKER match supplies a broker code but whose ENTRY has no stance gets 0.
            If _dt.Rows(ct)("STOCKBROKER_CODE").ToString = String.Empty And _dt.Rows(ct)("STANCE").ToString = String.Empty Then
                row.Stance = "99"
            ElseIf Not _dt.Rows(ct)("STOCKBROKER_CODE").ToString = String.Empty And _dt.Rows(ct)("STANCE").ToString = String.Empty Then
                row.Stance = "0"
            Else
                row.Stance = _dt.Rows(ct)("STANCE").ToString
            End If
            ' The remaining values are copied as strings; a missing joined value arrives as an
            ' empty string from the CASE expressions.
            row.EntryNumber = _dt.Rows(ct)("ENTRY_NUMBER").ToString
            row.Comment = _dt.Rows(ct)("COMMENT").ToString
            row.AllotNumber = _dt.Rows(ct)("ALLOT_NUMBER").ToString
            row.LotteryAllocation = _dt.Rows(ct)("LOTTERY_ALLOCATION").ToString
            dsd.Rows.Add(row)
        Next


        Return dsd

    End Function
    ''' <summary>
    ''' 口座と証券会社のリストの取得
    ''' </summary>
    ''' <returns>DataSetApp.DataTableAccountStockbrokerDataTable</returns>
    ''' <remarks></remarks>
    Public Function SelectAccountStockbrokerList() As DataSetApp.DataTableAccountStockbrokerDataTable
        Dim dsd As New DataSetApp.DataTableAccountStockbrokerDataTable
        Dim sb1 As New System.Text.StringBuilder
        Dim cmd As New SqlCeCommand
        Dim _dt As New DataTable
        With sb1
            .Append("SELECT AC.ACCOUNT_ID       , ")
            .Append("       AC.ACCOUNT_NAME     , ")
            .Append("       ST.STOCKBROKER_NAME , ")
            .Append("       AC.STOCKBROKER_CODE , ")
            .Append("       AC.VIEW_FLAG ")
            ' This is an inner join, so an account whose STOCKBROKER_CODE has no STOCKBROKER row
            ' is left out. There is no VIEW_FLAG filter, so hidden accounts are included, unlike
            ' in SelectEntryAccountList.
            .Append("FROM   ACCOUNT     AS AC   , ")
            .Append("       STOCKBROKER AS ST ")
            .Append("WHERE  AC.STOCKBROKER_CODE = ST.STOCKBROKER_CODE ")
            .Append("ORDER BY AC.VIEW_ORDER")
        End With
        cmd.CommandText = sb1.ToString
        _dt = GetDataTable(cmd)

        For ct As Integer = 0 To _dt.Rows.Count - 1
            Dim row As DataSetApp.DataTableAccountStockbrokerRow = dsd.NewRow
            row.AccountID = _dt.Rows(ct)("ACCOUNT_ID").ToString
            row.AccountName = _dt.Rows(ct)("ACCOUNT_NAME").ToString
            ' ListText joins the account name and the broker name with a dash: names A and B give
            ' A - B.
            row.ListText = String.Format("{0} - {1}", _dt.Rows(ct)("ACCOUNT_NAME").ToString, _dt.Rows(ct)("STOCKBROKER_NAME").ToString)
            row.StockbrokerCode = _dt.Rows(ct)("STOCKBROKER_CODE").ToString
            ' Only '1' counts as shown. Any other value, including a NULL that ToString turns into
            ' an empty string, marks the row hidden and appends the 非表示 marker, giving A - B (非表示)
            ' in the example above.
            If _dt.Rows(ct)("VIEW_FLAG").ToString = "1" Then
                row.ViewFlag = True
            Else
                row.ListText = row.ListText & " (非表示) "
                row.ViewFlag = False
            End If
            dsd.Rows.Add(row)
        Next

        Return dsd
    End Function

End Class
