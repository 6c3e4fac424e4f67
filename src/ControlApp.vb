' Reads and writes the book-building records, accounts, entries and stockbroker allocations for
' the application's screens, always through ModelApp and ModelCommon objects built on the shared
' DataAccessObject. Each public method follows one pattern: BeginTransaction, one or more model
' calls, then CommitTransaction, with RollBackTransaction and a rethrow on any exception. The
' readers either pass model tables through or build new tables, such as the flattened
' book-building grid whose columns grow with the number of accounts. The writers choose between
' insert, update and delete from keys, revision numbers or processing codes. The three private
' helpers run only inside the transaction opened by the list form of SetBookBuilding.
Option Explicit On

''' <summary>
'''　アプリ制御クラス
''' </summary>
''' <remarks></remarks>
Public Class ControlApp
    Inherits ControlBaseClass

    ''' <summary>
    ''' バージョンアップ
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function VersionUpData() As Boolean
        ' Holds the version string reported by the database, matched literally in the Select Case
        ' below.
        Dim db_version As String

        ' Two ModelApp instances over the same DataAccessObject: one reads the version and the
        ' other runs the upgrade steps, so both work under the transaction begun next.
        Dim modelApp As New ModelApp(DataAccessObject)
        Dim modelAppVersionUp As New ModelApp(DataAccessObject)

        Try
            ' The version read and every upgrade step fall between one Begin and one Commit, so an
            ' exception from any step reaches RollBackTransaction and is rethrown.
            BeginTransaction()

            '--------------------------------------------------------------------------------
            ' Version Retoryal:0000xxxx
            '--------------------------------------------------------------------------------
            db_version = modelApp.GetDBVersion()

            '--------------------------------------------------------------------------------
            ' Version Retoryal:00001001
            '--------------------------------------------------------------------------------
            Select Case db_version
                ' The upgrades are cumulative and always run in ascending order from the stored
                ' version. For example, "1100" runs VersionUp1200 and then VersionUp1300, while
                ' "1001" runs all three steps.
                Case "1001"
                    modelAppVersionUp.VersionUp1100()
                    modelAppVersionUp.VersionUp1200()
                    modelAppVersionUp.VersionUp1300()

                Case "1100"
                    modelAppVersionUp.VersionUp1200()
                    modelAppVersionUp.VersionUp1300()

                Case "1200"
                    modelAppVersionUp.VersionUp1300()

                ' Any other version string, including "1300", runs no step and still commits.
                Case Else
            End Select

            CommitTransaction()
        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try
        ' True is the only value returned, since a failure leaves by the rethrow instead.
        Return True
    End Function

    ''' <summary>
    ''' BB一覧Dataset取得
    ''' </summary>
    ''' <param name="_ViewFlag"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetBookBuildingList(ByVal _ViewFlag As Boolean) As DataSet
        ' Holds two tables: "Account", the account list, and "BookBuilding", a grid with one row
        ' per offering and columns built from that account list.
        Dim returnDataSet As New DataSet

        Dim modelCommon As New ModelCommon(DataAccessObject)

        Dim modelApp As New ModelApp(DataAccessObject)

        Try
            BeginTransaction()

            ' The account table goes into the result so that callers can match the per-account
            ' grid columns to account rows in the same order.
            Dim accountList As DataSetApp.DataTableAccountDataTable = modelCommon.SelectAccountList(False)
            accountList.TableName = "Account"
            returnDataSet.Tables.Add(accountList)

            'BB一覧Tableを作成
            Dim bookBuildingTable As New DataTable
            ' Column layout: thirteen fixed columns at indexes 0 to 12, then one "(CODE)" column
            ' per account, then one column per account name, then 口座数. With 3 accounts the table
            ' has 13 + 3 + 3 + 1 = 20 columns, and 口座数 is index 19.
            bookBuildingTable.TableName = "BookBuilding"
            bookBuildingTable.Columns.Add("BB_ID")
            bookBuildingTable.Columns.Add("STOP_FLAG")
            ' Only 上場日 is typed as DateTime. The other columns are added without a type, and a
            ' DataColumn defaults to String, so the BB開始日, BB終了日 and 購入終了日 values are held as
            ' text.
            bookBuildingTable.Columns.Add("上場日", Type.GetType("System.DateTime"))
            bookBuildingTable.Columns.Add("市場")
            bookBuildingTable.Columns.Add("銘柄")
            bookBuildingTable.Columns.Add("BB期間")
            bookBuildingTable.Columns.Add("仮条件")
            bookBuildingTable.Columns.Add("公募")
            bookBuildingTable.Columns.Add("予想")
            bookBuildingTable.Columns.Add("初値")
            bookBuildingTable.Columns.Add("BB開始日")
            bookBuildingTable.Columns.Add("BB終了日")
            bookBuildingTable.Columns.Add("購入終了日")
            ' All "(CODE)" columns come before all plain-name columns, both in accountList row
            ' order. The index arithmetic in the row loop below depends on this grouping.
            For i As Integer = 0 To accountList.Count - 1
                Dim account As DataSetApp.DataTableAccountRow = CType(accountList.Rows(i), DataSetApp.DataTableAccountRow)
                bookBuildingTable.Columns.Add(account.AccountName & "(CODE)")
            Next
            For i As Integer = 0 To accountList.Count - 1
                Dim account As DataSetApp.DataTableAccountRow = CType(accountList.Rows(i), DataSetApp.DataTableAccountRow)
                bookBuildingTable.Columns.Add(account.AccountName)
            Next
            bookBuildingTable.Columns.Add("口座数")

            'BookBuildingのデータを取得
            Dim bookBuildingList As DataSetApp.BookBuildingDataTable = modelCommon.SelectBookBuildingList(_ViewFlag)
            ' Each offering returned for _ViewFlag becomes one computed grid row. The per-offering
            ' entry query inside the loop means one extra database call per offering.
            For i As Integer = 0 To bookBuildingList.Rows.Count - 1
                Dim bookBuildingRow As DataSetApp.BookBuildingRow = CType(bookBuildingList.Rows(i), DataSetApp.BookBuildingRow)
                Dim bookBuildingComputedRow As DataRow = bookBuildingTable.NewRow()
                bookBuildingComputedRow(COL_BB_ID) = bookBuildingRow.BBID
                bookBuildingComputedRow(COL_STOP_FLAG) = bookBuildingRow.StopFlag

                'DateTimeオブジェクトで設定
                bookBuildingComputedRow(COL_MARKET_DATE) = bookBuildingRow.MarketDate
                bookBuildingComputedRow(COL_MARKET_NAME) = bookBuildingRow.MarketName
                bookBuildingComputedRow(COL_STOCK_NAME) = bookBuildingRow.StockName

                'BrockBuilding期間
                If String.Empty.Equals(bookBuildingRow.BBRFDate) Then
                    bookBuildingComputedRow(COL_FR_DATE) = String.Empty
                Else
                    bookBuildingComputedRow(COL_FR_DATE) = String.Format("{0} - {1}", _
                                                             DateFormatParse(bookBuildingRow.BBRFDate, "MM/dd"), _
                                                             DateFormatParse(bookBuildingRow.BBTODate, "MM/dd"))
                End If

                '仮条件
                If String.Empty.Equals(bookBuildingRow.PPFRPrice) Then
                    bookBuildingComputedRow(COL_PP_PRICE) = String.Empty
                Else
                    bookBuildingComputedRow(COL_PP_PRICE) = String.Format("{0} - {1}", _
                                                           DecimalFormatParse(bookBuildingRow.PPFRPrice, "#,0"), _
                                                           DecimalFormatParse(bookBuildingRow.PPTOPrice, "#,0"))
                End If

                '3桁区切りに書式変更
                bookBuildingComputedRow(COL_OFFER_PRICE) = DecimalFormatParse(bookBuildingRow.OfferPrice, "#,0")
                bookBuildingComputedRow(COL_FORECAST_RANK) = bookBuildingRow.ForecastRank
                bookBuildingComputedRow(COL_OPENING_PRIC) = DecimalFormatParse(bookBuildingRow.OpeningPrice, "#,0")

                'DateTimeオブジェクトで設定
                bookBuildingComputedRow(COL_BBFR_DATE) = If(IsDate(bookBuildingRow.BBRFDate), CDate(bookBuildingRow.BBRFDate), Nothing)
                bookBuildingComputedRow(COL_BBTO_DATE) = If(IsDate(bookBuildingRow.BBTODate), CDate(bookBuildingRow.BBTODate), Nothing)
                bookBuildingComputedRow(COL_PETO_DATE) = If(IsDate(bookBuildingRow.PETODate), CDate(bookBuildingRow.PETODate), Nothing)

                'EntryAccountに存在しない口座はempty
                Dim entryAccountList As DataSetApp.EntryAccountDataTable = modelApp.SelectEntryAccountList(bookBuildingRow.BBID)
                '口座名を設定
                For j As Integer = 0 To entryAccountList.Rows.Count - 1
                    Dim entryAccount As DataSetApp.EntryAccountRow = CType(entryAccountList.Rows(j), DataSetApp.EntryAccountRow)
                    ' Entry j's Stance goes to column 13 + j, which is the j-th "(CODE)" column.
                    ' For example, with 3 entries the stances land in columns 13, 14 and 15.
                    bookBuildingComputedRow(13 + j) = entryAccount.Stance
                Next
                For j As Integer = 0 To entryAccountList.Rows.Count - 1
                    Dim entryAccount As DataSetApp.EntryAccountRow = CType(entryAccountList.Rows(j), DataSetApp.EntryAccountRow)
                    ' Each name column after the stance columns gets a single space. With 3
                    ' entries that is columns 16, 17 and 18.
                    bookBuildingComputedRow(13 + entryAccountList.Rows.Count + j) = " "
                Next
                ' The entry count goes to column 13 + 2n. With 3 entries the count 3 lands in
                ' column 19, which is 口座数 when there are also 3 accounts.
                bookBuildingComputedRow(13 + entryAccountList.Rows.Count * 2) = entryAccountList.Rows.Count
                bookBuildingTable.Rows.Add(bookBuildingComputedRow)
            Next

            ' The grid table is added only after every row is built, so a failure midway leaves no
            ' partial grid in the returned DataSet.
            returnDataSet.Tables.Add(bookBuildingTable)

            CommitTransaction()

        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try
        Return returnDataSet
    End Function

    ''' <summary>
    ''' BBDataset取得
    ''' </summary>
    ''' <param name="_BBID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetBookBuilding(ByVal _BBID As String) As DataSet
        ' Returns "AllotStockbroker", the brokers allotted to _BBID, and "BookBuilding", a one-row
        ' copy of the offering.
        Dim returnDataSet As New DataSet
        Dim bookBuildingTable As New DataSetApp.BookBuildingDataTable

        Dim modelApp As New ModelApp(DataAccessObject)
        Dim modelCommon As New ModelCommon(DataAccessObject)

        Try
            BeginTransaction()

            Dim allotList As DataSetApp.AllotStockbrokerDataTable = modelCommon.SelectAllotStockbrokerList(_BBID)
            allotList.TableName = "AllotStockbroker"
            returnDataSet.Tables.Add(allotList)

            ' Fills a fresh row from a new typed table with a subset of the stored fields.
            ' ForecastRank, the forecast rates, BreakingRate and OpeningPrice are not copied here.
            Dim row As DataSetApp.BookBuildingRow = CType(bookBuildingTable.NewRow, DataSetApp.BookBuildingRow)
            ' If no offering matches _BBID and this returns Nothing, the first field access
            ' throws, and the method rolls back and rethrows.
            Dim bookBuilding As DataSetApp.BookBuildingRow = modelCommon.SelectBookBuilding(_BBID)
            row.BBID = bookBuilding.BBID
            row.StockName = bookBuilding.StockName
            row.MarketName = bookBuilding.MarketName
            row.Business = bookBuilding.Business
            row.PPDate = bookBuilding.PPDate
            row.BBRFDate = bookBuilding.BBRFDate
            row.BBTODate = bookBuilding.BBTODate
            row.OPDate = bookBuilding.OPDate
            row.PEFRDate = bookBuilding.PEFRDate
            row.PETODate = bookBuilding.PETODate
            row.MarketDate = bookBuilding.MarketDate
            row.OfferNumber = bookBuilding.OfferNumber
            row.SaleNumber = bookBuilding.SaleNumber
            row.OANumber = bookBuilding.OANumber
            row.PPFRPrice = bookBuilding.PPFRPrice
            row.PPTOPrice = bookBuilding.PPTOPrice
            row.OfferPrice = bookBuilding.OfferPrice
            row.Comment = bookBuilding.Comment
            row.NetLinkFlag = bookBuilding.NetLinkFlag
            row.BBRev = bookBuilding.BBRev
            row.Unit = bookBuilding.Unit
            row.StopFlag = bookBuilding.StopFlag

            bookBuildingTable.Rows.Add(row)
            bookBuildingTable.TableName = "BookBuilding"
            returnDataSet.Tables.Add(bookBuildingTable)

            CommitTransaction()

        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try

        Return returnDataSet
    End Function

    ''' <summary>
    ''' 口座名重複チェック
    ''' </summary>
    ''' <param name="_accountName"></param>
    ''' <param name="_accountId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsAccountNameDuplicate(ByVal _accountName As String, ByVal _accountId As String) As Boolean
        ' Runs without BeginTransaction and only passes the call through to ModelApp. The
        ' exception handler just rethrows.
        Dim result As Boolean
        Dim modelApp As New ModelApp(DataAccessObject)

        Try
            result = modelApp.IsAccountNameDuplicate(_accountName, _accountId)
        Catch ex As Exception
            Throw ex
        End Try
        Return result
    End Function

    ''' <summary>
    ''' BB情報Dataset取得
    ''' </summary>
    ''' <param name="_BBID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetEntryList_BookBuilding(ByVal _BBID As String) As DataSet
        ' Returns "EntryAccount", the entries for _BBID, and "BookBuilding", a one-row copy of the
        ' offering with more fields than GetBookBuilding copies, including the forecast and
        ' opening-price values.
        Dim returnDataSet As New DataSet
        Dim bookBuildingTable As New DataSetApp.BookBuildingDataTable

        Dim modelApp As New ModelApp(DataAccessObject)
        Dim modelCommon As New ModelCommon(DataAccessObject)

        Try
            BeginTransaction()

            ' This is the same entry query that GetBookBuildingList runs for each grid row.
            Dim entryList As DataSetApp.EntryAccountDataTable = modelApp.SelectEntryAccountList(_BBID)
            entryList.TableName = "EntryAccount"
            returnDataSet.Tables.Add(entryList)

            Dim row As DataSetApp.BookBuildingRow = CType(bookBuildingTable.NewRow, DataSetApp.BookBuildingRow)
            Dim bookBuilding As DataSetApp.BookBuildingRow = modelCommon.SelectBookBuilding(_BBID)
            row.BBID = bookBuilding.BBID
            row.StockName = bookBuilding.StockName
            row.MarketName = bookBuilding.MarketName
            row.ForecastRank = bookBuilding.ForecastRank
            row.Business = bookBuilding.Business
            row.PPDate = bookBuilding.PPDate
            row.BBRFDate = bookBuilding.BBRFDate
            row.BBTODate = bookBuilding.BBTODate
            row.OPDate = bookBuilding.OPDate
            row.PEFRDate = bookBuilding.PEFRDate
            row.PETODate = bookBuilding.PETODate
            row.MarketDate = bookBuilding.MarketDate
            row.OfferNumber = bookBuilding.OfferNumber
            row.SaleNumber = bookBuilding.SaleNumber
            row.OANumber = bookBuilding.OANumber
            row.PPFRPrice = bookBuilding.PPFRPrice
            row.PPTOPrice = bookBuilding.PPTOPrice
            row.OfferPrice = bookBuilding.OfferPrice
            row.Comment = bookBuilding.Comment
            row.NetLinkFlag = bookBuilding.NetLinkFlag
            row.BBRev = bookBuilding.BBRev
            ' An empty Unit is shown as "100". Any other value is copied unchanged, so the default
            ' appears only in this result and is not written back.
            If String.Empty.Equals(bookBuilding.Unit) = True Then
                row.Unit = "100"
            Else
                row.Unit = bookBuilding.Unit
            End If
            row.StopFlag = bookBuilding.StopFlag
            row.FCFRPriceRate = bookBuilding.FCFRPriceRate
            row.FCTOPriceRate = bookBuilding.FCTOPriceRate
            row.BreakingRate = bookBuilding.BreakingRate
            row.OpeningPrice = bookBuilding.OpeningPrice

            bookBuildingTable.Rows.Add(row)
            bookBuildingTable.TableName = "BookBuilding"
            returnDataSet.Tables.Add(bookBuildingTable)

            CommitTransaction()

        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try
        Return returnDataSet
    End Function

    ''' <summary>
    ''' 証券会社マスタを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetStockbrokerList() As DataSet
        ' A single "Stockbroker" table taken straight from the stockbroker list.
        Dim returnDataSet As New DataSet

        Dim modelCommon As New ModelCommon(DataAccessObject)

        Try
            BeginTransaction()

            Dim stockbrokerList As DataSetApp.DataTableStockbrokerDataTable = modelCommon.SelectStockbrokerList()
            stockbrokerList.TableName = "Stockbroker"
            returnDataSet.Tables.Add(stockbrokerList)

            CommitTransaction()

        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try
        Return returnDataSet
    End Function

    ''' <summary>
    ''' 配分一覧Dataset取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetStockbrokerAllocationList() As DataSet
        ' Builds one display row per stockbroker, pairing its code with a label of name,
        ' allocation percentage and a change mark.
        Dim returnDataSet As New DataSet
        Dim stockbrokerAllocationTable As New DataSetApp.StockbrokerAllocationDataTable

        Dim modelCommon As New ModelCommon(DataAccessObject)

        Try
            BeginTransaction()

            Dim stockbrokerList As DataSetApp.DataTableStockbrokerDataTable = modelCommon.SelectStockbrokerList()
            For i As Integer = 0 To stockbrokerList.Rows.Count - 1
                Dim stockbroker As DataSetApp.DataTableStockbrokerRow = CType(stockbrokerList.Rows(i), DataSetApp.DataTableStockbrokerRow)
                ' The broker whose code equals OTHER_STOCKBROKER_CODE is left out of the
                ' allocation list.
                If stockbroker.StockbrokerCode <> OTHER_STOCKBROKER_CODE Then
                    Dim stockbrokerAllocation As DataSetApp.StockbrokerAllocationRow = CType(stockbrokerAllocationTable.NewRow, DataSetApp.StockbrokerAllocationRow)
                    stockbrokerAllocation.StockbrokerCode = stockbroker.StockbrokerCode

                    'DFと異なる場合にマークを表示する
                    Dim ddMark As String = String.Empty
                    ' The current and default allocations are compared as strings, so "*" marks
                    ' any textual difference between them.
                    If stockbroker.LotteryAllocation <> stockbroker.LotteryAllocationDF Then
                        ddMark = "*"
                    End If

                    ' Decimal.Parse followed by "P0" multiplies by 100 and rounds to a whole
                    ' percent. For example, "0.25" becomes "25" with the culture's percent sign,
                    ' giving a label such as "Name - 25% *". A non-numeric allocation throws and
                    ' rolls the read back.
                    stockbrokerAllocation.StockbrokerNameAllocation = _
                        String.Format("{0} - {1} {2}", stockbroker.StockbrokerName, _
                                                Decimal.Parse(stockbroker.LotteryAllocation).ToString("P0"), ddMark)
                    stockbrokerAllocationTable.Rows.Add(stockbrokerAllocation)
                End If

            Next
            stockbrokerList.TableName = "StockbrokerAllocation"
            returnDataSet.Tables.Add(stockbrokerAllocationTable)

            CommitTransaction()
        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try
        Return returnDataSet
    End Function

    ''' <summary>
    ''' 口座証券関連リストを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetAccountStockbrokerList() As DataSet
        ' A single "AccountStockbroker" table taken straight from ModelApp.
        Dim returnDataSet As New DataSet

        Dim modelApp As New ModelApp(DataAccessObject)

        Try
            BeginTransaction()

            Dim accountStockbrokerList As DataSetApp.DataTableAccountStockbrokerDataTable = modelApp.SelectAccountStockbrokerList()
            accountStockbrokerList.TableName = "AccountStockbroker"
            returnDataSet.Tables.Add(accountStockbrokerList)

            CommitTransaction()
        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try
        Return returnDataSet
    End Function


    ''' <summary>
    ''' 口座情報をセット
    ''' </summary>
    ''' <param name="_row"></param>
    ''' <remarks></remarks>
    Public Function SetAccount(ByVal _row As DataSetApp.DataTableAccountRow) As String
        'Transaction beginすれば、従属のトランザクションコマンドもトランザクション内になるので
        'ModelAppとModelCommonを分けても同一トランザクションになる
        Dim modelCommon As New ModelCommon(DataAccessObject)
        ' Returns the AccountID that was inserted or updated, which for a new account is the newly
        ' assigned one.
        Dim ResultId As String
        Try
            BeginTransaction()

            ' An empty AccountID marks a new account, and any other value is treated as an update
            ' of that ID.
            If _row.AccountID = String.Empty Then

                ' The new ID and ViewOrder are each the current maximum plus one, read inside the
                ' transaction. For example, a maximum ID of 7 and a maximum order of 4 give ID "8"
                ' and order "5", which puts the new account last.
                _row.AccountID = CStr(modelCommon.SelectAccountMaxId() + 1)
                _row.ViewOrder = CStr(modelCommon.SelectAccountMaxViewOrder + 1)
                ResultId = _row.AccountID
                modelCommon.InsertAccount(_row)
            Else
                ResultId = _row.AccountID
                modelCommon.UpdateAccount(_row)
            End If

            CommitTransaction()

        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try
        Return ResultId
    End Function

    ''' <summary>
    ''' Entry登録
    ''' </summary>
    ''' <param name="_row"></param>
    ''' <remarks></remarks>
    Public Function SetEntry(ByVal _row As DataSetApp.EntryRow) As Boolean
        Dim modelCommon As New ModelCommon(DataAccessObject)
        Dim result As Boolean

        Try
            BeginTransaction()

            ' The BBID plus AccountID pair picks insert or update, so saving the same pair twice
            ' updates the first record instead of adding a second.
            Dim entry As DataSetApp.EntryRow = modelCommon.SelectEntry(_row.BBID, _row.AccountID)
            If IsNothing(entry) = True Then
                modelCommon.InsertEntry(_row)
            Else
                modelCommon.UpdateEntry(_row)
            End If

            ' The return value is set to True only after the write succeeds. Failures leave by the
            ' rethrow.
            result = True

            CommitTransaction()

        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try

        Return result

    End Function

    ''' <summary>
    ''' 備考を設定
    ''' </summary>
    ''' <param name="_BBID"></param>
    ''' <param name="_Comment"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetBookBuildingComment(ByVal _BBID As String, _
                                           ByVal _Comment As String) As Boolean

        ' Replaces the comment of one offering inside its own transaction.
        Dim modelApp As New ModelApp(DataAccessObject)
        Dim result As Boolean

        Try
            BeginTransaction()

            modelApp.UpdateBookBuildingComment(_BBID, _Comment)

            result = True

            CommitTransaction()

        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try
        Return result
    End Function

    ''' <summary>
    ''' AccountのViewOrderを入れ替える
    ''' </summary>
    ''' <param name="_FromAccountID"></param>
    ''' <param name="_ToAccountID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetAccountViewOrderSwap(ByVal _FromAccountID As String, _
                                            ByVal _ToAccountID As String) As Boolean
        ' Swaps the display positions of two accounts.
        Dim modelApp As New ModelApp(DataAccessObject)
        Dim modelCommon As New ModelCommon(DataAccessObject)
        Dim result As Boolean
        Try

            BeginTransaction()

            ' CInt throws on an ID that is not numeric, which happens inside Try and leads to
            ' rollback.
            Dim fromAccount As DataSetApp.DataTableAccountRow = modelCommon.SelectAccount(CInt(_FromAccountID))
            Dim toAccount As DataSetApp.DataTableAccountRow = modelCommon.SelectAccount(CInt(_ToAccountID))

            ' Both rows are read before either update, so each account receives the other's
            ' original order. For example, orders 2 and 5 become 5 and 2. Passing the same ID
            ' twice rewrites its own order.
            modelApp.UpdateAccountViewOrder(toAccount.AccountID, CInt(fromAccount.ViewOrder))
            modelApp.UpdateAccountViewOrder(fromAccount.AccountID, CInt(toAccount.ViewOrder))

            result = True

            CommitTransaction()
        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try

        Return result
    End Function

    ''' <summary>
    ''' DefaultLotteryAllocationの設定
    ''' </summary>
    ''' <param name="_StockbrokerCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetDefaultLotteryAllocation(ByVal _StockbrokerCode As String) As Boolean
        ' Resets one broker's current lottery allocation to its stored default.
        Dim modelApp As New ModelApp(DataAccessObject)
        Dim modelCommon As New ModelCommon(DataAccessObject)
        Dim result As Boolean

        Try
            BeginTransaction()

            Dim stockbroker As DataSetApp.DataTableStockbrokerRow = modelCommon.SelectStockbroker(_StockbrokerCode)

            ' The default is read from the stockbroker row, and CDec converts it before ModelApp
            ' stores it as the current allocation.
            modelApp.UpdateLotteryAllocation(_StockbrokerCode, CDec(stockbroker.LotteryAllocationDF))

            result = True

            CommitTransaction()
        Catch ex As Exception
            RollBackTransaction()
            result = False
            Throw ex
        End Try

        Return result
    End Function

    ''' <summary>
    ''' LotteryAllocationの設定
    ''' </summary>
    ''' <param name="_StockbrokerCode"></param>
    ''' <param name="_LotteryAllocation"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetLotteryAllocation(ByVal _StockbrokerCode As String, _
                                         ByVal _LotteryAllocation As String) As Boolean
        ' Writes a caller-supplied allocation.
        Dim modelApp As New ModelApp(DataAccessObject)
        Dim result As Boolean

        Try
            BeginTransaction()

            ' CDec runs before the update, so a non-numeric _LotteryAllocation throws inside Try
            ' and nothing is written.
            modelApp.UpdateLotteryAllocation(_StockbrokerCode, CDec(_LotteryAllocation))

            result = True

            CommitTransaction()
        Catch ex As Exception
            RollBackTransaction()
            result = False
            Throw ex
        End Try

        Return result
    End Function

    ''' <summary>
    ''' アーカイブ処理
    ''' </summary>
    ''' <param name="_BBID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetBookBuildingArchive(ByVal _BBID As String, _
                                           ByVal _Status As String) As Boolean
        ' Passes _Status unchanged to ModelApp as the archive state of _BBID.
        Dim modelApp As New ModelApp(DataAccessObject)
        Dim result As Boolean

        Try
            BeginTransaction()

            modelApp.UpdateBookBuildingArchive(_BBID, _Status)

            result = True

            CommitTransaction()
        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try

        Return result
    End Function

    ''' <summary>
    ''' BB情報を登録
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetBookBuilding(ByVal _BookBuilding As DataSetApp.BookBuildingRow, _
                                    ByVal _AllotStockbroker As ArrayList) As Boolean

        ' Saves one offering from a typed row together with a plain list of allotted broker codes.
        Dim result As Boolean = False
        Dim modelCommon As New ModelCommon(DataAccessObject)
        Try
            BeginTransaction()

            ' An empty BBID gets the next ID from SelectNextMaxBBId. Otherwise the stored offering
            ' and its allotments are deleted first, so the insert below always writes a fresh copy
            ' under the same ID.
            If String.Empty.Equals(_BookBuilding.BBID) Then
                _BookBuilding.BBID = modelCommon.SelectNextMaxBBId()
            Else
                modelCommon.DeleteBookBuilding(_BookBuilding.BBID)
                modelCommon.DeleteAllotStockbroker(_BookBuilding.BBID)
            End If
            modelCommon.InsertBookBuilding(_BookBuilding)

            ' Each entry of _AllotStockbroker is a broker code. Each one gets a new allotment row
            ' with an empty AllotNumber, so any allot numbers from before the save are not kept.
            For i As Integer = 0 To _AllotStockbroker.Count - 1
                Dim AllotStockbroker As DataSetApp.AllotStockbrokerRow = CType(New DataSetApp.AllotStockbrokerDataTable().NewRow(), DataSetApp.AllotStockbrokerRow)
                AllotStockbroker.BBID = _BookBuilding.BBID
                AllotStockbroker.StockbrokerCode = CStr(_AllotStockbroker(i))
                AllotStockbroker.AllotNumber = String.Empty
                modelCommon.InsertAllotStockbroker(AllotStockbroker)
            Next

            CommitTransaction()
            ' Set after CommitTransaction, so True means the commit itself also succeeded.
            result = True
        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try
        Return result
    End Function

    ''' <summary>
    ''' BB情報を登録
    ''' </summary>
    ''' <param name="_BookBuildingList"></param>
    ''' <param name="_AllotStockbroker"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' (0) BBID、 (1) Stop、 (2) StockName、
    ''' (3) MarketName、 (4) Business、 (5) PPDate
    ''' (6) BBRFDate、 (7) BBTODate、 (8) OPDate
    ''' (9) PEFRDate、 (10) PETODate、 (11) MarketDate
    ''' (12) OfferNumber、 (13) SaleNumber、 (14) OANumber
    ''' (15) PPFRPrice、 (16) PPTOPrice、 (17) OfferPrice、 
    ''' (18) BBRev、 (19) Unit、 (20) ForecastRank
    ''' (21) FCFRPriceRate、 (22) FCTOPriceRate、 (23) BreakingRate
    ''' (24) OpeningPrice
    ''' </remarks>
    Public Function SetBookBuilding(ByVal _BookBuildingList As ArrayList, _
                                    ByVal _AllotStockbroker As ArrayList) As Boolean
        ' Saves a batch of offerings whose fields arrive as indexed records, using the layout in
        ' the remarks above, plus a list of allotment records keyed by BBID. One transaction
        ' covers the whole batch, so a failure on any record rolls back all of them.
        Dim result As Boolean = False
        Dim modelCommon As New ModelCommon(DataAccessObject)

        Try
            BeginTransaction()

            For i As Integer = 0 To _BookBuildingList.Count - 1
                ' The stored record for this BBID, or Nothing when none exists, decides the branch
                ' below.
                Dim entry As DataSetApp.BookBuildingRow = _
                    modelCommon.SelectBookBuilding(CStr(_BookBuildingList(i)(TXT_BB_ID)))

                ' TXT_PROCESSING holds "D" for a record to delete, "N" for a stopped offering, or
                ' another value. Delete is checked first, so a "D" record is never inserted even
                ' if it is not stored yet.
                If _BookBuildingList(i)(TXT_PROCESSING) = "D" Then
                    modelCommon.DeleteBookBuilding(CStr(_BookBuildingList(i)(TXT_BB_ID)))
                    modelCommon.DeleteAllotStockbroker(CStr(_BookBuildingList(i)(TXT_BB_ID)))
                ElseIf IsNothing(entry) = True Then
                    BookBuildingInsert(_BookBuildingList, i)
                    AllotStockbrokerInsert(_AllotStockbroker, CStr(_BookBuildingList(i)(TXT_BB_ID)))
                ElseIf entry.BBRev <> _BookBuildingList(i)(TXT_BB_REV) Then
                    modelCommon.DeleteAllotStockbroker(CStr(_BookBuildingList(i)(TXT_BB_ID)))
                    BookBuildingUpdate(_BookBuildingList, i)
                    AllotStockbrokerInsert(_AllotStockbroker, CStr(_BookBuildingList(i)(TXT_BB_ID)))
                End If
            Next

            CommitTransaction()
            ' Set after CommitTransaction, so True means the whole batch was committed.
            result = True
        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Builds a new BookBuilding row from record _index and inserts it. It opens no transaction of
    ''' its own and relies on the caller's.
    ''' </summary>
    Private Sub BookBuildingInsert(ByVal _BookBuildingList As ArrayList, _
                                   ByVal _index As Integer)
        Dim modelCommon As New ModelCommon(DataAccessObject)

        Dim bookBuildingTable As New DataSetApp.BookBuildingDataTable
        Dim bookBuilding As DataSetApp.BookBuildingRow = CType(bookBuildingTable.NewRow(), DataSetApp.BookBuildingRow)
        bookBuilding.BBID = CStr(_BookBuildingList(_index)(TXT_BB_ID))
        bookBuilding.StockName = CStr(_BookBuildingList(_index)(TXT_STOCK_NAME))
        bookBuilding.MarketName = CStr(_BookBuildingList(_index)(TXT_MARKET_NAME))
        bookBuilding.Business = CStr(_BookBuildingList(_index)(TXT_BUSINESS))
        bookBuilding.PPDate = CStr(_BookBuildingList(_index)(TXT_PP_DATE))
        bookBuilding.BBRFDate = CStr(_BookBuildingList(_index)(TXT_BB_FR_DATE))
        bookBuilding.BBTODate = CStr(_BookBuildingList(_index)(TXT_BB_TO_DATE))
        bookBuilding.OPDate = CStr(_BookBuildingList(_index)(TXT_OP_DATE))
        bookBuilding.PEFRDate = CStr(_BookBuildingList(_index)(TXT_PE_FR_DATE))
        bookBuilding.PETODate = CStr(_BookBuildingList(_index)(TXT_PE_TO_DATE))
        bookBuilding.MarketDate = CStr(_BookBuildingList(_index)(TXT_MARKET_DATE))
        bookBuilding.OfferNumber = CStr(_BookBuildingList(_index)(TXT_OFFER_NUMBER))
        bookBuilding.SaleNumber = CStr(_BookBuildingList(_index)(TXT_SALE_NUMBER))
        bookBuilding.OANumber = CStr(_BookBuildingList(_index)(TXT_OA_NUMBER))
        bookBuilding.PPFRPrice = CStr(_BookBuildingList(_index)(TXT_PP_PRICE_FROM))
        bookBuilding.PPTOPrice = CStr(_BookBuildingList(_index)(TXT_PP_PRICE_TO))
        bookBuilding.OfferPrice = CStr(_BookBuildingList(_index)(TXT_OFFER_PRICE))
        ' Three stored fields do not come from the incoming record: Comment starts empty,
        ' NetLinkFlag is "1" and ViewFlag is "0".
        bookBuilding.Comment = String.Empty
        bookBuilding.NetLinkFlag = "1"
        bookBuilding.BBRev = CStr(_BookBuildingList(_index)(TXT_BB_REV))
        bookBuilding.ViewFlag = "0"
        bookBuilding.Unit = CStr(_BookBuildingList(_index)(TXT_UNIT))
        ' Only "N" in TXT_PROCESSING stores StopFlag "1". Any other value stores "0".
        If _BookBuildingList(_index)(TXT_PROCESSING) = "N" Then
            bookBuilding.StopFlag = "1"
        Else
            bookBuilding.StopFlag = "0"
        End If
        bookBuilding.ForecastRank = CStr(_BookBuildingList(_index)(TXT_FORECAST_RANK))
        bookBuilding.FCFRPriceRate = CStr(_BookBuildingList(_index)(TXT_FC_FR_PRICE_RATE))
        bookBuilding.FCTOPriceRate = CStr(_BookBuildingList(_index)(TXT_FC_TO_PRICE_RATE))
        bookBuilding.BreakingRate = CStr(_BookBuildingList(_index)(TXT_BREAKING_RATE))
        bookBuilding.OpeningPrice = CStr(_BookBuildingList(_index)(TXT_OPENING_PRICE))
        modelCommon.InsertBookBuilding(bookBuilding)
    End Sub

    ''' <summary>
    ''' Builds a row from record _index for UpdateBookBuildingNetData. Unlike the insert, it leaves
    ''' Comment, NetLinkFlag and ViewFlag unset on the row it passes.
    ''' </summary>
    Private Sub BookBuildingUpdate(ByVal _BookBuildingList As ArrayList, _
                                   ByVal _index As Integer)
        Dim modelApp As New ModelApp(DataAccessObject)

        Dim bookBuildingTable As New DataSetApp.BookBuildingDataTable
        Dim bookBuilding As DataSetApp.BookBuildingRow = CType(bookBuildingTable.NewRow(), DataSetApp.BookBuildingRow)
        bookBuilding.BBID = CStr(_BookBuildingList(_index)(TXT_BB_ID))
        bookBuilding.StockName = CStr(_BookBuildingList(_index)(TXT_STOCK_NAME))
        bookBuilding.MarketName = CStr(_BookBuildingList(_index)(TXT_MARKET_NAME))
        bookBuilding.Business = CStr(_BookBuildingList(_index)(TXT_BUSINESS))
        bookBuilding.PPDate = CStr(_BookBuildingList(_index)(TXT_PP_DATE))
        bookBuilding.BBRFDate = CStr(_BookBuildingList(_index)(TXT_BB_FR_DATE))
        bookBuilding.BBTODate = CStr(_BookBuildingList(_index)(TXT_BB_TO_DATE))
        bookBuilding.OPDate = CStr(_BookBuildingList(_index)(TXT_OP_DATE))
        bookBuilding.PEFRDate = CStr(_BookBuildingList(_index)(TXT_PE_FR_DATE))
        bookBuilding.PETODate = CStr(_BookBuildingList(_index)(TXT_PE_TO_DATE))
        bookBuilding.MarketDate = CStr(_BookBuildingList(_index)(TXT_MARKET_DATE))
        bookBuilding.OfferNumber = CStr(_BookBuildingList(_index)(TXT_OFFER_NUMBER))
        bookBuilding.SaleNumber = CStr(_BookBuildingList(_index)(TXT_SALE_NUMBER))
        bookBuilding.OANumber = CStr(_BookBuildingList(_index)(TXT_OA_NUMBER))
        bookBuilding.PPFRPrice = CStr(_BookBuildingList(_index)(TXT_PP_PRICE_FROM))
        bookBuilding.PPTOPrice = CStr(_BookBuildingList(_index)(TXT_PP_PRICE_TO))
        bookBuilding.OfferPrice = CStr(_BookBuildingList(_index)(TXT_OFFER_PRICE))
        bookBuilding.BBRev = CStr(_BookBuildingList(_index)(TXT_BB_REV))
        bookBuilding.Unit = CStr(_BookBuildingList(_index)(TXT_UNIT))
        ' Same StopFlag rule as in BookBuildingInsert: "N" stores "1", and every other processing
        ' code stores "0".
        If _BookBuildingList(_index)(TXT_PROCESSING) = "N" Then
            bookBuilding.StopFlag = "1"
        Else
            bookBuilding.StopFlag = "0"
        End If
        bookBuilding.ForecastRank = CStr(_BookBuildingList(_index)(TXT_FORECAST_RANK))
        bookBuilding.FCFRPriceRate = CStr(_BookBuildingList(_index)(TXT_FC_FR_PRICE_RATE))
        bookBuilding.FCTOPriceRate = CStr(_BookBuildingList(_index)(TXT_FC_TO_PRICE_RATE))
        bookBuilding.BreakingRate = CStr(_BookBuildingList(_index)(TXT_BREAKING_RATE))
        bookBuilding.OpeningPrice = CStr(_BookBuildingList(_index)(TXT_OPENING_PRICE))
        modelApp.UpdateBookBuildingNetData(bookBuilding)
    End Sub


    ''' <summary>
    ''' Scans the whole allotment list for each offering. With M allotment records, each call makes
    ''' M BBID comparisons, whether or not any match.
    ''' </summary>
    Private Sub AllotStockbrokerInsert(ByVal _AllotStockbroker As ArrayList, _
                                     ByVal _BBID As String)
        Dim modelCommon As New ModelCommon(DataAccessObject)

        For i As Integer = 0 To _AllotStockbroker.Count - 1
            ' Only allotment records whose BBID matches this BBID are inserted.
            If _AllotStockbroker(i)(AS_TXT_BB_ID) = _BBID Then
                Dim AllotStockbroker As DataSetApp.AllotStockbrokerRow = CType(New DataSetApp.AllotStockbrokerDataTable().NewRow(), DataSetApp.AllotStockbrokerRow)
                AllotStockbroker.BBID = CStr(_AllotStockbroker(i)(AS_TXT_BB_ID))
                AllotStockbroker.StockbrokerCode = CStr(_AllotStockbroker(i)(AS_TXT_STOCKBROKER_CODE))
                ' Unlike the single-row SetBookBuilding, the allot number from the incoming record
                ' is stored as given.
                AllotStockbroker.AllotNumber = CStr(_AllotStockbroker(i)(AS_TXT_ALLOT_NUMBER))
                modelCommon.InsertAllotStockbroker(AllotStockbroker)
            End If
        Next
    End Sub


    ''' <summary>
    ''' BB情報を削除
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DelBookBuilding(ByVal _BBID As String) As Boolean

        ' Returns True only when both deletes and the commit succeed. Otherwise it rethrows after
        ' rollback.
        Dim result As Boolean = False
        Dim modelCommon As New ModelCommon(DataAccessObject)
        Try
            BeginTransaction()

            ' The offering and its broker allotments are deleted together.
            modelCommon.DeleteBookBuilding(_BBID)
            modelCommon.DeleteAllotStockbroker(_BBID)

            result = True

            CommitTransaction()
        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try
        Return result

    End Function

    ''' <summary>
    ''' 口座情報削除
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DelAccount(ByVal _AccountId As String) As Boolean
        ' Deletes the account and then every entry stored under the same AccountID, both in one
        ' transaction, so a failure in the entry delete also undoes the account delete.
        Dim result As Boolean = False
        Dim modelCommon As New ModelCommon(DataAccessObject)
        Try
            BeginTransaction()

            modelCommon.DeleteAccount(_AccountId)
            modelCommon.DeleteEntry(_AccountId)

            result = True

            CommitTransaction()
        Catch ex As Exception
            RollBackTransaction()
            Throw ex
        End Try
        Return result

    End Function

End Class
