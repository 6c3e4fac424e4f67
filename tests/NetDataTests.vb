''' <summary>
''' Latest data and the new-version notice, through CommonModule's own download against the IPO
''' data server stand-in, which this machine answers for www.ipo-data.example (see README).
''' </summary>
Public Class NetDataTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own folder and its own
    ''' server process.
    ''' </summary>
    Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "welbevio-ipodata-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly server As Process

    Public Sub New()
        IO.Directory.CreateDirectory(folder)
        Dim exe As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(NetDataTests).Assembly.Location), "IpoDataServer.exe")
        ' Both paths are quoted so that spaces keep each one a single argument. Redirecting output
        ' requires UseShellExecute to be False.
        server = Process.Start(New ProcessStartInfo("mono", """" & exe & """ """ & folder & """ 80") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Blocks until the server prints its first line, so no test sends a request before then.
        server.StandardOutput.ReadLine()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The process is killed and awaited before the folder is deleted recursively.
        server.Kill()
        server.WaitForExit()
        IO.Directory.Delete(folder, True)
    End Sub

    Private Sub Serve(name As String, ParamArray lines As String())
        ' Each call writes or overwrites one served file, one entry per line, in Shift_JIS.
        IO.File.WriteAllLines(IO.Path.Combine(folder, name), lines, Text.Encoding.GetEncoding("Shift_JIS"))
    End Sub

    Private Shared Function Line(id As String, processing As String, name As String, bbFrom As Date) As String
        ' Builds 25 tab-separated fields, the same count as NetRow. The book-building period runs
        ' from bbFrom to bbFrom+3, so bbFrom = Today−3 ends it today.
        Dim d As Func(Of Date, String) = Function(x) x.ToString(DATETIME_PARSE_FORMAT)
        Return String.Join(vbTab, {id, processing, name, "東証G", "http://example.test/", d(bbFrom.AddDays(-3)), d(bbFrom), d(bbFrom.AddDays(3)),
                                   d(bbFrom.AddDays(4)), d(bbFrom.AddDays(5)), d(bbFrom.AddDays(8)), d(bbFrom.AddDays(12)),
                                   "100000", "20000", "15000", "1000", "1200", "", "1", "100", "S", "1.5", "2.0", "", ""})
    End Function

    <Fact>
    Public Async Function LatestDataIsDownloadedImportedAndListed() As Task
        NewDataFile()
        AddAccount("口座A", "KK00052")
        ' The second offering has processing flag N, and its broker line below names a broker with
        ' no account.
        Serve("book_building.txt", Line("2001", "", "ダウンロード銘柄", Today), Line("2002", "N", "停止銘柄", Today.AddDays(1)))
        Serve("allot_stockbroker.txt", "2001" & vbTab & "KK00052" & vbTab & "500", "2002" & vbTab & "ZZ00000" & vbTab & "10")
        ' Both files are fetched from the server and imported into the fresh data file before the
        ' list is read back.
        Dim list As DataTable = (Await GetBookBuildingNetData(True, True)).Tables("BookBuilding")
        Assert.Equal(2, list.Rows.Count)
        Assert.Equal("ダウンロード銘柄", list.Rows(0)(COL_STOCK_NAME))
        ' Column 13 is expected to hold "0" for the offering with an account and "99" for the
        ' stopped one.
        Assert.Equal("0", list.Rows(0)(13))
        Assert.Equal("1", list.Rows(1)(COL_STOP_FLAG))
        Assert.Equal("99", list.Rows(1)(13))
    End Function

    <Fact>
    Public Async Function LatestVersionIsTheFirstFieldOfTheNoticeFile() As Task
        ' Needs no data file; only the first tab-separated field is returned.
        Serve("ipomanager.txt", "9.8.7" & vbTab & "新しい版があります")
        Assert.Equal("9.8.7", Await GetInfoNetData())
    End Function

    <Fact>
    Public Sub MainWindowShowsTheListColouredAndTheNewVersionNotice()
        NewDataFile()
        AddAccount("口座A", "KK00052")
        ' The first line starts Today−3, so its book-building ends today and its stance shows red;
        ' the second line is stopped.
        Serve("book_building.txt", Line("2001", "", "本日締切", Today.AddDays(-3)), Line("2002", "N", "停止銘柄", Today.AddDays(1)))
        Serve("allot_stockbroker.txt", "2001" & vbTab & "KK00052" & vbTab & "500")
        ' The test expects this version to raise the new-version menu item.
        Serve("ipomanager.txt", "99.0.0")
        Global.WelbeVio.My.MySettings.Default.AutoNetDataGet = NETDATA_AUTO
        Using main As New XtraFormMain
            Dim grid As DataGridView = main.DataGridViewBBList
            ' Automatic mode makes the window download on its own, so the wait covers both the
            ' list and the notice.
            ShowAndWait(main, Function() grid.RowCount = 2 AndAlso main.ToolStripMenuItemInfo.Available)
            Assert.True(main.ToolStripMenuItemInfo.Available)
            Assert.Equal("本日締切", main.HyperLinkEditStockName.Text)
            Assert.Equal(1, main.FlowLayoutPanelEntry.Controls.Count)

            ' The account's name column (14) shows the stance name, red on the last BB day; a
            ' stopped offering's row is grey.
            Dim format As Reflection.MethodInfo = GetType(XtraFormMain).GetMethod("DataGridViewBBList_CellFormatting", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' The handler is private, so it is invoked by reflection with hand-built arguments
            ' whose Value and CellStyle are read back afterwards.
            Dim stance As New DataGridViewCellFormattingEventArgs(14, 0, grid(14, 0).Value, GetType(String), New DataGridViewCellStyle)
            format.Invoke(main, {grid, stance})
            Assert.Equal("BB期間中", stance.Value)
            Assert.Equal(Color.OrangeRed, stance.CellStyle.ForeColor)
            ' Row 1 holds the stopped offering 2002.
            Dim stopped As New DataGridViewCellFormattingEventArgs(COL_STOCK_NAME, 1, grid(COL_STOCK_NAME, 1).Value, GetType(String), New DataGridViewCellStyle)
            format.Invoke(main, {grid, stopped})
            Assert.Equal(Color.Silver, stopped.CellStyle.ForeColor)
            main.Close()
        End Using
    End Sub

End Class
