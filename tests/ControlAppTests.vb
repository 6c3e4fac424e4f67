''' <summary>
''' One test a data job, through ControlApp as the forms call it, on a copy of the bundled file.
''' </summary>
Public Class ControlAppTests

    ''' <summary>
    ''' Only creating a ControlApp on the copied file is needed: afterwards the version reads
    ''' "1300", and broker KK00052 holds rate 1 in both allocation columns.
    ''' </summary>
    <Fact>
    Public Sub UpgradeTakesTheBundledFileFrom1001To1300()
        NewDataFile()
        Using control As New ControlApp
            Assert.Equal("1300", New ModelApp(control.DataAccessObject).GetDBVersion())
        End Using
        ' The row count matters less than the SELECT running at all, which needs every listed
        ' column in BOOK_BUILDING; the bundled file holds no offerings.
        Assert.Equal(0, Query("SELECT UNIT, STOP_FLAG, FORECAST_RANK, FC_FR_PRICE_RATE, FC_TO_PRICE_RATE, BREAKING_RATE, OPENING_PRICE FROM BOOK_BUILDING").Rows.Count)
        Dim broker As DataTable = Query("SELECT LOTTERY_ALLOCATION, LOTTERY_ALLOCATION_DF FROM STOCKBROKER WHERE STOCKBROKER_CODE = 'KK00052'")
        Assert.Equal(1D, CDec(broker.Rows(0)(0)))
        Assert.Equal(1D, CDec(broker.Rows(0)(1)))
    End Sub

    <Fact>
    Public Sub FailedUpgradeRollsBackEveryStep()
        Dim path As String = NewDataFile()
        ' Dropping GENERAL makes an upgrade step fail partway; the ControlApp is created inside
        ' the lambda, so a throw from the constructor or from VersionUpData both count.
        Query("DROP TABLE GENERAL")
        Assert.ThrowsAny(Of Exception)(Sub()
                                           Using control As New ControlApp
                                               control.VersionUpData()
                                           End Using
                                       End Sub)
        ' VersionUp1100 created GENERAL before its ALTER of BOOK_BUILDING failed; the rollback
        ' takes the new table away again.
        Assert.ThrowsAny(Of Exception)(Function() Query("SELECT * FROM GENERAL"))
    End Sub

    <Fact>
    Public Sub ScheduleListLaysOutOneStanceAndOneNameColumnPerAccount()
        NewDataFile()
        AddAccount("口座A", "ZZ00000")
        AddAccount("口座B", "KK00052")
        AddAccount("隠し", "KK00052", "0")
        Using control As New ControlApp
            control.SetBookBuilding(New ArrayList From {NetRow("1001", "", "銘柄X", "1", Today, Today.AddDays(3))},
                                    New ArrayList From {New ArrayList From {"1001", "KK00052", "300"}})
        End Using
        Dim list As DataTable
        Using control As New ControlApp
            list = control.GetBookBuildingList(True).Tables("BookBuilding")
        End Using
        ' The list's columns depend on the accounts: 18 here, with 口座A's "(CODE)" column at index
        ' 13 and 口座B's column at 16.
        Assert.Equal(18, list.Columns.Count)
        Assert.Equal("口座A(CODE)", list.Columns(13).ColumnName)
        Assert.Equal("口座B", list.Columns(16).ColumnName)
        Dim row As DataRow = list.Rows(0)
        Assert.Equal("1001", row(COL_BB_ID))
        Assert.Equal(Today.AddDays(13), row(COL_MARKET_DATE))
        ' The price range is one text, "from - to" with thousand separators.
        Assert.Equal("1,000 - 1,200", row(COL_PP_PRICE))
        ' Without an entry 口座A's code column holds "99", the stance whose name is "-".
        Assert.Equal("99", row(13))
        Assert.Equal("0", row(14))
        Assert.Equal("2", row(17))

        ' An offering stored without its BB and purchase dates still lists, with an empty period.
        Query("UPDATE BOOK_BUILDING SET BB_FR_DATE = NULL, BB_TO_DATE = NULL, PE_TO_DATE = NULL")
        ' A fresh ControlApp reads the file after the direct UPDATE; a NULL start date must give
        ' an empty string, not a conversion error.
        Using control As New ControlApp
            Assert.Equal(String.Empty, control.GetBookBuildingList(True).Tables("BookBuilding").Rows(0)(COL_FR_DATE))
        End Using
    End Sub

    <Fact>
    Public Sub AccountsAreAddedEditedCheckedForDuplicatesReorderedAndDeleted()
        NewDataFile()
        Dim first As String = AddAccount("口座A", "ZZ00000")
        Dim second As String = AddAccount("口座B", "KK00052")
        Using control As New ControlApp
            ' The second argument is the account being edited: empty means a new account, so any
            ' match is a duplicate; the account's own ID excludes itself, any other ID does not.
            Assert.True(control.IsAccountNameDuplicate("口座A", String.Empty))
            Assert.False(control.IsAccountNameDuplicate("口座A", first))
            Assert.True(control.IsAccountNameDuplicate("口座A", second))

            Dim edited As DataSetApp.DataTableAccountRow = New DataSetApp.DataTableAccountDataTable().NewRow()
            edited.AccountID = first
            edited.AccountName = "口座C"
            edited.StockbrokerCode = "KK00052"
            edited.ViewFlag = "0"
            edited.Comment = "メモ"
            ' An AccountID already stored makes SetAccount update that account and return the same
            ' ID; its list text joins name and broker, marks the hidden flag and ends in a space.
            Assert.Equal(first, control.SetAccount(edited))
            Dim listed As DataTable = control.GetAccountStockbrokerList().Tables(0)
            Assert.Equal("口座C - 岡三オンライン証券 (非表示) ", listed.Rows(0)("ListText"))

            ' After the swap the second account lists first.
            control.SetAccountViewOrderSwap(first, second)
            listed = control.GetAccountStockbrokerList().Tables(0)
            Assert.Equal(second, listed.Rows(0)("AccountID"))

            ' An entry is saved for the second account just before it is deleted, so the counts
            ' below show DelAccount removes the account's entries with it.
            control.SetEntry(Entry("1001", second, "10", "200"))
            control.DelAccount(second)
        End Using
        Assert.Equal(1, Query("SELECT * FROM ACCOUNT").Rows.Count)
        Assert.Equal(0, Query("SELECT * FROM ENTRY").Rows.Count)
    End Sub

    <Fact>
    Public Sub EntryIsSavedAndReadBackBesideAnAccountWithoutEntry()
        NewDataFile()
        Dim first As String = AddAccount("口座A", "KK00052")
        AddAccount("口座B", "ZZ00000")
        Using control As New ControlApp
            control.SetBookBuilding(New ArrayList From {NetRow("1001", "", "銘柄X", "1", Today, Today.AddDays(3))},
                                    New ArrayList From {New ArrayList From {"1001", "KK00052", "300"}})
            ' Two entries for the same offering and account read back as one row with the later
            ' stance and number.
            control.SetEntry(Entry("1001", first, "10", "100"))
            control.SetEntry(Entry("1001", first, "50", "200"))
            control.SetBookBuildingComment("1001", "様子見")
        End Using
        Dim detail As DataSet
        Using control As New ControlApp
            detail = control.GetEntryList_BookBuilding("1001")
        End Using
        Dim accounts As DataTable = detail.Tables("EntryAccount")
        Assert.Equal(2, accounts.Rows.Count)
        Assert.Equal("50", accounts.Rows(0)("Stance"))
        Assert.Equal(200D, CDec(accounts.Rows(0)("EntryNumber")))
        ' The allotment 300 comes from the offering's KK00052 broker row, matching 口座A's broker,
        ' and LotteryAllocation is that broker's rate of 1.
        Assert.Equal(300D, CDec(accounts.Rows(0)("AllotNumber")))
        Assert.Equal(1D, CDec(accounts.Rows(0)("LotteryAllocation")))
        ' 口座B, without an entry, reads as stance "99" with zeros, not nulls, for the numbers.
        Assert.Equal("99", accounts.Rows(1)("Stance"))
        Assert.Equal(0D, CDec(accounts.Rows(1)("EntryNumber")))
        Assert.Equal(0D, CDec(accounts.Rows(1)("AllotNumber")))
        Assert.Equal("様子見", detail.Tables("BookBuilding").Rows(0)("Comment"))
    End Sub

    <Fact>
    Public Sub ManualOfferingIsSavedThenEditedWithItsBrokers()
        NewDataFile()
        Dim row As DataSetApp.BookBuildingRow = ManualOffering(String.Empty, "手入力銘柄")
        Using control As New ControlApp
            ' An empty BBID makes SetBookBuilding add a manual offering and write the new ID,
            ' MANUAL_ENTRY_MIN_BBID for the first, back into the same row.
            control.SetBookBuilding(row, New ArrayList From {"KK00052", "ZZ00000"})
        End Using
        Assert.Equal(MANUAL_ENTRY_MIN_BBID, row.BBID)
        Using control As New ControlApp
            ' Saving under that ID edits the offering in place and replaces its broker list, so
            ' only ZZ00000 remains; the short-date and number texts come back as a date and a
            ' decimal.
            control.SetBookBuilding(ManualOffering(row.BBID, "手入力銘柄2"), New ArrayList From {"ZZ00000"})
            Dim saved As DataSet = control.GetBookBuilding(row.BBID)
            Assert.Equal("手入力銘柄2", saved.Tables("BookBuilding").Rows(0)("StockName"))
            Assert.Equal(Today, CDate(saved.Tables("BookBuilding").Rows(0)("BBRFDate")))
            Assert.Equal(1500D, CDec(saved.Tables("BookBuilding").Rows(0)("OfferPrice")))
            Assert.Equal(1, saved.Tables("AllotStockbroker").Rows.Count)
            Assert.Equal("ZZ00000", saved.Tables("AllotStockbroker").Rows(0)("StockbrokerCode"))
            ' A further new offering with no brokers is accepted and is found below under
            ' 90000000002, beside the first.
            control.SetBookBuilding(ManualOffering(String.Empty, "手入力銘柄3"), New ArrayList)
        End Using
        Assert.Equal(2, Query("SELECT * FROM BOOK_BUILDING").Rows.Count)
        Assert.Equal(1, Query("SELECT * FROM BOOK_BUILDING WHERE BB_ID = '90000000002'").Rows.Count)
    End Sub

    <Fact>
    Public Sub ArchiveReturnAndDeleteMoveTheOfferingBetweenTheLists()
        NewDataFile()
        Using control As New ControlApp
            control.SetBookBuilding(New ArrayList From {NetRow("1001", "", "銘柄X", "1", Today, Today.AddDays(3))},
                                    New ArrayList From {New ArrayList From {"1001", "KK00052", "300"}})
            ' "Archive" moves the offering from the True list to the False list, "Return" moves it
            ' back, and "Delete" takes it off both; by the end of DelBookBuilding no broker row is
            ' left.
            control.SetBookBuildingArchive("1001", "Archive")
            Assert.Equal(0, control.GetBookBuildingList(True).Tables("BookBuilding").Rows.Count)
            Assert.Equal(1, control.GetBookBuildingList(False).Tables("BookBuilding").Rows.Count)
            control.SetBookBuildingArchive("1001", "Return")
            Assert.Equal(1, control.GetBookBuildingList(True).Tables("BookBuilding").Rows.Count)
            Assert.Equal(0, control.GetBookBuildingList(False).Tables("BookBuilding").Rows.Count)
            control.SetBookBuildingArchive("1001", "Delete")
            Assert.Equal(0, control.GetBookBuildingList(True).Tables("BookBuilding").Rows.Count)
            Assert.Equal(0, control.GetBookBuildingList(False).Tables("BookBuilding").Rows.Count)
            control.DelBookBuilding("1001")
        End Using
        Assert.Equal(0, Query("SELECT * FROM ALLOT_STOCKBROKER").Rows.Count)
    End Sub

    <Fact>
    Public Sub FinishedAndDisposedTransactionsAreReleased()
        Dim path As String = NewDataFile()
        ' A committed transaction is not committed or rolled back a second time.
        Using control As New ControlApp
            ' After CommitTransaction the rollback and the dispose at End Using must leave the
            ' finished transaction alone; the test passes only if neither throws.
            control.SetBookBuildingComment("1001", "メモ")
            control.CommitTransaction()
            control.RollBackTransaction()
        End Using
        ' Disposing rolls back an open transaction and frees the file for the next writer.
        Dim dao As New SqlServerCeDataAccessClass
        dao.OpenConnection(path, String.Empty)
        dao.BeginTransaction()
        dao.ExecuteSql("DELETE FROM STOCKBROKER")
        ' The DELETE of every broker is still uncommitted when the DAO is disposed, so KK00052 is
        ' found again afterwards.
        dao.Dispose()
        AddAccount("口座A", "KK00052")
        Assert.Equal(1, Query("SELECT * FROM STOCKBROKER WHERE STOCKBROKER_CODE = 'KK00052'").Rows.Count)
    End Sub

    <Fact>
    Public Sub BrokerRateIsSetThenResetToItsDefault()
        NewDataFile()
        Using control As New ControlApp
            ' The rate is passed as text; a changed rate shows as a percentage ending in "*", and
            ' text that is not a number throws.
            control.SetLotteryAllocation("KK00052", "0.5")
            Dim changed As String = control.GetStockbrokerAllocationList().Tables(0).Rows(0)("StockbrokerNameAllocation")
            Assert.StartsWith("岡三オンライン証券 - " & 0.5D.ToString("P0"), changed)
            Assert.EndsWith("*", changed)
            Assert.ThrowsAny(Of Exception)(Function() control.SetLotteryAllocation("KK00052", "abc"))
            ' Resetting restores rate 1, and the mark becomes a space.
            control.SetDefaultLotteryAllocation("KK00052")
            Dim table As DataTable = control.GetStockbrokerAllocationList().Tables(0)
            Assert.Equal(1, table.Rows.Count)
            Assert.Equal("岡三オンライン証券 - " & 1D.ToString("P0") & " ", table.Rows(0)("StockbrokerNameAllocation"))
        End Using
    End Sub

    <Fact>
    Public Sub ImportAddsChangesDeletesAndStopsOfferings()
        NewDataFile()
        Using control As New ControlApp
            control.SetBookBuilding(New ArrayList From {NetRow("1001", "", "銘柄X", "1", Today, Today.AddDays(3)),
                                                        NetRow("1002", "", "銘柄Y", "1", Today, Today.AddDays(4)),
                                                        NetRow("1003", "", "銘柄Z", "1", Today, Today.AddDays(5))},
                                    New ArrayList From {New ArrayList From {"1001", "KK00052", "300"}})
            control.SetBookBuildingComment("1001", "残す")
            ' In the second import 1001 takes its new name yet keeps its comment and gets the new
            ' broker list; 1002, flagged "D", goes with its broker rows; 1003, flagged "N" but
            ' already stored, keeps its old name; 1004 is new.
            control.SetBookBuilding(New ArrayList From {NetRow("1001", "", "銘柄X改", "2", Today, Today.AddDays(3)),
                                                        NetRow("1002", "D", "銘柄Y", "2", Today, Today.AddDays(4)),
                                                        NetRow("1003", "N", "銘柄Z改", "1", Today, Today.AddDays(5)),
                                                        NetRow("1004", "N", "銘柄W", "1", Today, Today.AddDays(6))},
                                    New ArrayList From {New ArrayList From {"1001", "ZZ00000", "50"}})
            Dim list As DataTable = control.GetBookBuildingList(True).Tables("BookBuilding")
            Assert.Equal({"1001", "1003", "1004"}, list.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(COL_BB_ID))).ToArray())
            Assert.Equal("銘柄X改", list.Rows(0)(COL_STOCK_NAME))
            Assert.Equal("銘柄Z", list.Rows(1)(COL_STOCK_NAME))
            ' Of the two flagged "N", only the new 1004 has stop flag "1"; the stored 1003 keeps
            ' "0".
            Assert.Equal({"0", "0", "1"}, list.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(COL_STOP_FLAG))).ToArray())
            Dim changed As DataSet = control.GetBookBuilding("1001")
            Assert.Equal("残す", changed.Tables("BookBuilding").Rows(0)("Comment"))
            Assert.Equal("ZZ00000", changed.Tables("AllotStockbroker").Rows(0)("StockbrokerCode"))
        End Using
        Assert.Equal(0, Query("SELECT * FROM ALLOT_STOCKBROKER WHERE BB_ID = '1002'").Rows.Count)
    End Sub

    Private Shared Function Entry(bbId As String, accountId As String, stance As String, number As String) As DataSetApp.EntryRow
        ' Built from an unattached EntryDataTable, with stance and number as text as the forms
        ' give them, for ControlApp.SetEntry.
        Dim row As DataSetApp.EntryRow = New DataSetApp.EntryDataTable().NewRow()
        row.BBID = bbId
        row.AccountID = accountId
        row.Stance = stance
        row.EntryNumber = number
        row.Comment = String.Empty
        Return row
    End Function

    ''' <summary>The row XtraFormBB builds from its boxes.</summary>
    Private Shared Function ManualOffering(bbId As String, name As String) As DataSetApp.BookBuildingRow
        ' Every field is text, dates in short-date form and unused numbers empty, so
        ' SetBookBuilding has to convert them when saving.
        Dim row As DataSetApp.BookBuildingRow = New DataSetApp.BookBuildingDataTable().NewRow()
        Dim day As String = Today.ToShortDateString()
        row.BBID = bbId
        row.StockName = name
        row.MarketName = "東証G"
        row.Business = String.Empty
        row.PPDate = day
        row.BBRFDate = day
        row.BBTODate = Today.AddDays(4).ToShortDateString()
        row.OPDate = day
        row.PEFRDate = day
        row.PETODate = day
        row.MarketDate = Today.AddDays(10).ToShortDateString()
        row.OfferNumber = "1000"
        row.SaleNumber = String.Empty
        row.OANumber = String.Empty
        row.PPFRPrice = "1200"
        row.PPTOPrice = "1500"
        row.OfferPrice = "1500"
        row.Comment = String.Empty
        row.NetLinkFlag = "0"
        row.BBRev = "0"
        row.ViewFlag = "0"
        row.Unit = "100"
        row.StopFlag = "0"
        row.ForecastRank = String.Empty
        row.FCFRPriceRate = String.Empty
        row.FCTOPriceRate = String.Empty
        row.BreakingRate = String.Empty
        row.OpeningPrice = String.Empty
        Return row
    End Function

End Class
