' Shared helpers for formatting numeric and date strings, turning a stance value and its period
' dates into a code, a name or an alert level, picking a colour from a rank, and fetching
' tab-separated data over HTTP. GetBookBuildingNetData can download two Shift_JIS files on a
' worker thread. It splits each line into an ArrayList row laid out by the TXT_ and AS_TXT_
' constants, hands both lists to a ControlApp, and then reads the data set back from that same
' ControlApp. GetInfoNetData reads only the first field of the first line of a third file. The
' date helpers compare against DateAndTime.Today on every call, so their results change at
' midnight.
Imports System.Data.SqlServerCe

Module CommonModule

    ''' <summary>
    ''' Field positions in each tab-separated line of the allot-stockbroker file, so every line
    ''' there needs at least three fields.
    ''' </summary>
    Public Const AS_TXT_BB_ID As Integer = 0
    Public Const AS_TXT_STOCKBROKER_CODE As Integer = 1
    Public Const AS_TXT_ALLOT_NUMBER As Integer = 2

    ''' <summary>
    ''' Field positions in each tab-separated line of the book-building file, running from 0 to 24,
    ''' so a line must have at least 25 fields or the parse loop throws.
    ''' </summary>
    Public Const TXT_BB_ID As Integer = 0
    Public Const TXT_PROCESSING As Integer = 1
    Public Const TXT_STOCK_NAME As Integer = 2
    Public Const TXT_MARKET_NAME As Integer = 3
    Public Const TXT_BUSINESS As Integer = 4
    Public Const TXT_PP_DATE As Integer = 5
    Public Const TXT_BB_FR_DATE As Integer = 6
    Public Const TXT_BB_TO_DATE As Integer = 7
    Public Const TXT_OP_DATE As Integer = 8
    Public Const TXT_PE_FR_DATE As Integer = 9
    Public Const TXT_PE_TO_DATE As Integer = 10
    Public Const TXT_MARKET_DATE As Integer = 11
    Public Const TXT_OFFER_NUMBER As Integer = 12
    Public Const TXT_SALE_NUMBER As Integer = 13
    Public Const TXT_OA_NUMBER As Integer = 14
    Public Const TXT_PP_PRICE_FROM As Integer = 15
    Public Const TXT_PP_PRICE_TO As Integer = 16
    Public Const TXT_OFFER_PRICE As Integer = 17
    Public Const TXT_BB_REV As Integer = 18
    Public Const TXT_UNIT As Integer = 19
    Public Const TXT_FORECAST_RANK As Integer = 20
    Public Const TXT_FC_FR_PRICE_RATE As Integer = 21
    Public Const TXT_FC_TO_PRICE_RATE As Integer = 22
    Public Const TXT_BREAKING_RATE As Integer = 23
    Public Const TXT_OPENING_PRICE As Integer = 24
    Public Const ENTRY_ITEM_COUNT As Integer = 5

    Public Const COL_BB_ID As Integer = 0
    Public Const COL_STOP_FLAG As Integer = 1
    Public Const COL_MARKET_DATE As Integer = 2
    Public Const COL_MARKET_NAME As Integer = 3
    Public Const COL_STOCK_NAME As Integer = 4
    Public Const COL_FR_DATE As Integer = 5
    Public Const COL_PP_PRICE As Integer = 6
    Public Const COL_OFFER_PRICE As Integer = 7
    Public Const COL_FORECAST_RANK As Integer = 8
    Public Const COL_OPENING_PRIC As Integer = 9
    Public Const COL_BBFR_DATE As Integer = 10
    Public Const COL_BBTO_DATE As Integer = 11
    Public Const COL_PETO_DATE As Integer = 12
    Public Const COL_FIXING_INDEX As Integer = 12

    ''' <summary>
    ''' Position of the only field GetInfoNetData reads from the first line of the info file.
    ''' </summary>
    Public Const TXT_INFO_VER As Integer = 0

    Public Const NETDATA_AUTO As String = "0"
    Public Const NETDATA_MANUAL As String = "1"

    ''' <summary>
    ''' BookBuilding情報更新URL
    ''' </summary>
    Private Const BOOK_BUILDING_URL As String = "http://www.ipo-data.example/developer/book_building.txt"

    ''' <summary>
    ''' 振当証券情報更新URL
    ''' </summary>
    Private Const ALLOT_STOCKBROKER_URL As String = "http://www.ipo-data.example/developer/allot_stockbroker.txt"

    ''' <summary>
    ''' 最新情報更新URL
    ''' </summary>
    Private Const NEW_INFO_URL As String = "http://www.ipo-data.example/developer/ipomanager.txt"

    ''' <summary>
    ''' 文字コード
    ''' </summary>
    Private Const ENCODE As String = "Shift_JIS"

    ''' <summary>
    ''' 日付解析用フォーマット
    ''' </summary>
    Public Const DATETIME_PARSE_FORMAT As String = "yyyyMMdd"

    Public Const MANUAL_ENTRY_MIN_BBID As String = "90000000001"
    Public Const OTHER_STOCKBROKER_CODE As String = "ZZ00000"

    ''' <summary>
    ''' 日付フォーマット解析
    ''' </summary>
    ''' <param name="_DateString">日付文字列</param>
    ''' <param name="_Format">解析する時の文字型フォーマット</param>
    ''' <returns>フォーマットされた文字列</returns>
    Public Function DateFormatParse(ByVal _DateString As String, ByVal _Format As String) As String

        ' IsDate and CDate follow the current culture's date rules, so the strings accepted depend
        ' on the machine's regional settings; anything that fails, Nothing included, gives an
        ' empty string instead of an exception.
        If IsDate(_DateString) = True Then
            Return CDate(_DateString).ToString(_Format)
        Else
            Return String.Empty
        End If

    End Function

    ''' <summary>
    ''' 小数点解析
    ''' </summary>
    ''' <param name="_DecString">小数点文字列</param>
    ''' <param name="_Format">解析する時の文字型フォーマット</param>
    ''' <returns>フォーマットされた文字列</returns>
    Public Function DecimalFormatParse(ByVal _DecString As String, ByVal _Format As String) As String

        ' Example: "1234.5" with format "#,0.00" gives "1,234.50" under a culture that uses a
        ' comma for grouping and a dot for decimals; non-numeric, empty or Nothing input gives an
        ' empty string.
        If IsNumeric(_DecString) = True Then
            Return CDec(_DecString).ToString(_Format)
        Else
            Return String.Empty
        End If

    End Function

    ''' <summary>
    ''' 小数点足し算
    ''' </summary>
    ''' <param name="_DecString1">小数点文字列１</param>
    ''' <param name="_DecString2">小数点文字列２</param>
    Public Function DecimalAdd(ByVal _DecString1 As String, ByVal _DecString2 As String) As String

        ' Both operands must pass IsNumeric, otherwise the result is empty rather than a partial
        ' sum; for example "1.5" and "2.25" give "3.75", formatted by the default ToString with no
        ' grouping.
        If IsNumeric(_DecString1) = True And IsNumeric(_DecString2) = True Then
            Return Decimal.Add(CDec(_DecString1), CDec(_DecString2)).ToString
        Else
            Return String.Empty
        End If

    End Function

    ''' <summary>
    ''' スタンスコード(数値)取得
    ''' </summary>
    ''' <param name="_stance">Stanceテーブルモード</param>
    ''' <param name="_BBFromDate">期間From</param>
    ''' <param name="_BBTodate">期間To</param>
    ''' <returns>該当コード</returns>
    Public Function GetStanceCode(ByVal _stance As Integer, ByVal _BBFromDate As Date, ByVal _BBTodate As Date) As String

        ' Mode 0 is derived from today's position against the period, with both bounds inclusive:
        ' before gives "3", within gives "5", after gives "7". Example: a From date of tomorrow
        ' fails the first test and passes the second, giving "3".
        Select Case _stance
            Case 0
                '期間中
                If _BBFromDate <= DateAndTime.Today And DateAndTime.Today <= _BBTodate Then
                    Return CStr(5)
                End If

                '期間前
                If _BBFromDate > DateAndTime.Today Then
                    Return CStr(3)
                End If

                '期間終了
                If _BBTodate < DateAndTime.Today Then
                    Return CStr(7)
                End If

                '上記以外
                Return String.Empty

            ' Any mode other than 0 is passed straight through as its own text, so 50 returns
            ' "50".
            Case Else
                Return CStr(_stance)
        End Select

    End Function

    ''' <summary>
    ''' スタンス名称(数値)取得
    ''' </summary>
    ''' <param name="_stance">Stanceテーブルモード</param>
    ''' <param name="_BBFromDate">期間From</param>
    ''' <param name="_BBTodate">期間To</param>
    ''' <returns>該当名称</returns>
    Public Function GetStanceName(ByVal _stance As Integer, ByVal _BBFromDate As Date, ByVal _BBTodate As Date) As String

        ' Mode 0 runs the same three tests in the same order as GetStanceCode, so for the same
        ' dates the name lines up with code 5, 3 or 7.
        Select Case _stance
            Case 0
                '期間中
                If _BBFromDate <= DateAndTime.Today And DateAndTime.Today <= _BBTodate Then
                    Return "BB期間中"
                End If

                '期間前
                If _BBFromDate > DateAndTime.Today Then
                    Return "BB期間前"
                End If

                '期間終了
                If _BBTodate < DateAndTime.Today Then
                    Return "BB期間終了"
                End If

                '上記以外
                Return String.Empty

            Case 10                                     '申込済
                Return "申込済"

            Case 20                                     '落選
                Return "落選"

            Case 30                                     '補欠
                Return "補欠"

            Case 40                                     '補欠申込済
                Return "補欠申込済"

            Case 45                                     '補欠落選
                Return "補欠落選"

            Case 50                                     '当選
                Return "当選"

            Case 53                                     '購入申込済
                Return "購入申込済"

            Case 57                                     '約定済
                Return "約定済"

            Case 60                                     '売却済
                Return "売却済"

            Case 80                                     '不参加
                Return "不参加"

            Case 90                                     'その他
                Return "その他"

            ' 99 is shown as a dash.
            Case 99
                Return "-"

            ' Values not listed return an empty string; this includes 3, 5 and 7, so a code
            ' derived by GetStanceCode for mode 0 has no name if passed back in.
            Case Else
                Return String.Empty
        End Select

    End Function

    ''' <summary>
    ''' 注意すべきスタンスか判定
    ''' </summary>
    ''' <param name="_stance">判定したいスタンス</param>
    ''' <param name="_BBTodate">期間To</param>
    ''' <param name="_PEToDate">抽選期間To</param>
    ''' <returns>空文字:アラートを発生せず , 3:赤色 , 2:今日にアラートを発生せず, 1:今日にアラートを発生する</returns>
    Public Function IsCautionStance(ByVal _stance As Integer, ByVal _BBTodate As Date, ByVal _PEToDate As Date) As String

        Dim RetValue As String = String.Empty

        ' Only stance 0 and stances 10, 30 and 50 can produce a level, and every other stance
        ' returns an empty string. Stance 0 is measured against the BB end date, while the other
        ' three are measured against the PE end date.
        Select Case _stance
            Case 0
                ' End dates before today are skipped. Worked cases: an end of today gives "3", an
                ' end of today plus one day gives "2" because end minus one equals today, and an
                ' end of today plus two days gives "1". Three or more days ahead gives an empty
                ' string. The equality test must come first, since end minus one is also at or
                ' before today when the end is today. An end on today's date that carries a time
                ' of day fails the equality and falls to "2".
                If _BBTodate >= DateAndTime.Today Then
                    'すでに期間を過ぎているものは無視する
                    If _BBTodate = DateAndTime.Today Then
                        'TODAYの場合は赤色を表示し、警告フォームを表示しない
                        RetValue = "3"
                    ElseIf DateAndTime.DateAdd(DateInterval.Day, -1, _BBTodate) <= DateAndTime.Today Then
                        'TODAY同日で1日前アラートの場合、警告フォームは表示しない
                        RetValue = "2"
                    ElseIf DateAndTime.DateAdd(DateInterval.Day, -2, _BBTodate) <= DateAndTime.Today Then
                        'TODAYの1日前で2日前アラートの場合、警告フォームを表示する
                        RetValue = "1"
                    End If

                End If

            ' Same ladder as stance 0, applied to the PE end date instead of the BB end date.
            Case 10,
                 30,
                 50

                If _PEToDate >= DateAndTime.Today Then
                    'すでに期間を過ぎているものは無視する
                    If _PEToDate = DateAndTime.Today Then
                        'TODAYの場合は赤色を表示し、警告フォームを表示しない
                        RetValue = "3"
                    ElseIf DateAndTime.DateAdd(DateInterval.Day, -1, _PEToDate) <= DateAndTime.Today Then
                        'TODAY同日で1日前アラートの場合、警告フォームは表示しない
                        RetValue = "2"
                    ElseIf DateAndTime.DateAdd(DateInterval.Day, -2, _PEToDate) <= DateAndTime.Today Then
                        'TODAYの1日前で2日前アラートの場合、警告フォームを表示する
                        RetValue = "1"
                    End If

                End If

        End Select

        ' An empty string when no branch set a level.
        Return RetValue

    End Function

    ''' <summary>
    ''' ランクから文字色を取得する
    ''' </summary>
    ''' <param name="_rank">入力した時のランク</param>
    Public Function GetRankForeColor(ByVal _rank As String) As Color

        ' VB treats Nothing as equal to String.Empty, so both give White; this test must come
        ' before Substring, which would throw on an empty string.
        If _rank = String.Empty Then
            Return Color.White
        Else
            ' Only the first character decides, so "A+" and "AA" both give Aqua; any other first
            ' character leaves the Select and falls to White below.
            Select Case _rank.Substring(0, 1)
                Case "S"
                    Return Color.MediumBlue
                Case "A"
                    Return Color.Aqua
                Case "B"
                    Return Color.SpringGreen
                Case "C"
                    Return Color.Yellow
                Case "D"
                    Return Color.Orange
            End Select
        End If

        Return Color.White

    End Function

    ''' <summary>
    ''' BookBuilding情報を取得する
    ''' </summary>
    ''' <param name="_NetFlag">NETフラグ</param>
    ''' <param name="_ViewFlag">専用ビューを取得するかどうか</param>
    Public Async Function GetBookBuildingNetData(ByVal _NetFlag As Boolean, ByVal _ViewFlag As Boolean) As Threading.Tasks.Task(Of DataSet)

        ' Returned as an empty DataSet if reading back from acControl throws.
        Dim RetDt As New DataSet
        ' Filled inside the worker lambda, one ArrayList row per downloaded line, then passed
        ' whole to acControl.
        Dim BookBuildingList As New ArrayList
        Dim AllotStockbrokerList As New ArrayList
        ' Created on the calling thread but used and disposed inside the task, so it is gone by
        ' the time the Await returns.
        Dim acControl As New ControlApp

        ' Download, parsing, saving and reading all run on a thread-pool thread; the caller's
        ' thread is released until the task completes.
        Dim dtBookBuilding As DataSet = Await Task.Run(Function()

                                                           'WebClient作成
                                                           If _NetFlag = True Then
                                                               Dim wc As New System.Net.WebClient()

                                                               ' With Proxy set to Nothing, WebClient connects
                                                               ' directly and ignores system proxy settings.
                                                               wc.Proxy = Nothing
                                                               Dim bs As System.IO.Stream = Nothing
                                                               Dim sr As System.IO.StreamReader = Nothing
                                                               Try
                                                                   'URL等の情報を設定する
                                                                   ' Both downloaded files are decoded as Shift_JIS. A
                                                                   ' file in another encoding would garble the text
                                                                   ' fields without raising an error.
                                                                   Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(ENCODE)

                                                                   'BookBuilding
                                                                   bs = wc.OpenRead(BOOK_BUILDING_URL)
                                                                   sr = New System.IO.StreamReader(bs, enc)
                                                                   ' Reads until ReadLine returns Nothing at end of
                                                                   ' stream. Any line with fewer than 25 fields, a
                                                                   ' blank one included, throws on indexing and lands
                                                                   ' in the Catch, so SetBookBuilding is never reached
                                                                   ' and no partial list is handed over.
                                                                   Dim Buffer1 As String = sr.ReadLine

                                                                   Do Until IsNothing(Buffer1)
                                                                       ' Chr(9) is a tab, the only field separator; fields
                                                                       ' are not trimmed or unquoted.
                                                                       Dim RecAry() As String = Buffer1.Split(Chr(9))
                                                                       Dim Row As New ArrayList

                                                                       ' Fields are appended in TXT_ constant order, so an
                                                                       ' index into Row equals its TXT_ constant.
                                                                       Row.Add(RecAry(TXT_BB_ID))
                                                                       Row.Add(RecAry(TXT_PROCESSING))
                                                                       Row.Add(RecAry(TXT_STOCK_NAME))
                                                                       Row.Add(RecAry(TXT_MARKET_NAME))
                                                                       Row.Add(RecAry(TXT_BUSINESS))
                                                                       ' ParseExact with a Nothing provider uses the
                                                                       ' current culture and needs exactly eight digits for
                                                                       ' year, month and day; an empty or differently
                                                                       ' shaped field throws FormatException, with the same
                                                                       ' effect as a short line. Only these seven fields
                                                                       ' become Date values, and the rest stay as raw
                                                                       ' strings.
                                                                       Row.Add(Date.ParseExact(RecAry(TXT_PP_DATE), DATETIME_PARSE_FORMAT, Nothing))
                                                                       Row.Add(Date.ParseExact(RecAry(TXT_BB_FR_DATE), DATETIME_PARSE_FORMAT, Nothing))
                                                                       Row.Add(Date.ParseExact(RecAry(TXT_BB_TO_DATE), DATETIME_PARSE_FORMAT, Nothing))
                                                                       Row.Add(Date.ParseExact(RecAry(TXT_OP_DATE), DATETIME_PARSE_FORMAT, Nothing))
                                                                       Row.Add(Date.ParseExact(RecAry(TXT_PE_FR_DATE), DATETIME_PARSE_FORMAT, Nothing))
                                                                       Row.Add(Date.ParseExact(RecAry(TXT_PE_TO_DATE), DATETIME_PARSE_FORMAT, Nothing))
                                                                       Row.Add(Date.ParseExact(RecAry(TXT_MARKET_DATE), DATETIME_PARSE_FORMAT, Nothing))
                                                                       Row.Add(RecAry(TXT_OFFER_NUMBER))
                                                                       Row.Add(RecAry(TXT_SALE_NUMBER))
                                                                       Row.Add(RecAry(TXT_OA_NUMBER))
                                                                       Row.Add(RecAry(TXT_PP_PRICE_FROM))
                                                                       Row.Add(RecAry(TXT_PP_PRICE_TO))
                                                                       Row.Add(RecAry(TXT_OFFER_PRICE))
                                                                       Row.Add(RecAry(TXT_BB_REV))
                                                                       Row.Add(RecAry(TXT_UNIT))
                                                                       Row.Add(RecAry(TXT_FORECAST_RANK))
                                                                       Row.Add(RecAry(TXT_FC_FR_PRICE_RATE))
                                                                       Row.Add(RecAry(TXT_FC_TO_PRICE_RATE))
                                                                       Row.Add(RecAry(TXT_BREAKING_RATE))
                                                                       Row.Add(RecAry(TXT_OPENING_PRICE))

                                                                       ' BookBuildingList ends with one row per line in
                                                                       ' file order, duplicates included.
                                                                       BookBuildingList.Add(Row)

                                                                       Buffer1 = sr.ReadLine
                                                                   Loop
                                                                   ' Closed here because bs and sr are reused for the
                                                                   ' second file, and the Finally only sees whichever
                                                                   ' streams were assigned last.
                                                                   sr.Close()
                                                                   bs.Close()

                                                                   '振当証券コード
                                                                   bs = wc.OpenRead(ALLOT_STOCKBROKER_URL)
                                                                   ' The second file is decoded with the same Shift_JIS
                                                                   ' encoding.
                                                                   sr = New System.IO.StreamReader(bs, enc)

                                                                   ' Same loop shape as above; each line must have at
                                                                   ' least three tab-separated fields.
                                                                   Dim Buffer2 As String = sr.ReadLine

                                                                   Do Until IsNothing(Buffer2)
                                                                       Dim RecAry() As String = Buffer2.Split(Chr(9))
                                                                       Dim Row As New ArrayList

                                                                       Row.Add(RecAry(AS_TXT_BB_ID))
                                                                       Row.Add(RecAry(AS_TXT_STOCKBROKER_CODE))
                                                                       Row.Add(RecAry(AS_TXT_ALLOT_NUMBER))

                                                                       AllotStockbrokerList.Add(Row)

                                                                       Buffer2 = sr.ReadLine
                                                                   Loop
                                                                   sr.Close()
                                                                   bs.Close()

                                                                   ' Reached only after both files have been parsed
                                                                   ' completely; a failure in either file skips this
                                                                   ' call.
                                                                   acControl.SetBookBuilding(BookBuildingList, AllotStockbrokerList)

                                                               Catch ex As Exception
                                                                   ' The exception is not rethrown, so after the
                                                                   ' message execution carries on to the read-back
                                                                   ' below, and the caller still receives whatever
                                                                   ' acControl returns.
                                                                   DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(CommonMassage.NetError),
                                                                                                              My.Application.Info.ProductName,
                                                                                                              MessageBoxButtons.OK,
                                                                                                              MessageBoxIcon.Error,
                                                                                                              MessageBoxDefaultButton.Button1)

                                                               Finally
                                                                   ' A download that failed part way is closed here too.
                                                                   If sr IsNot Nothing Then sr.Close()
                                                                   If bs IsNot Nothing Then bs.Close()
                                                                   wc.Dispose()
                                                               End Try

                                                           End If

                                                           ' Runs whether _NetFlag was False, the download
                                                           ' failed or the save succeeded, so the caller always
                                                           ' gets the list from acControl when that call works.
                                                           Try
                                                               RetDt = acControl.GetBookBuildingList(_ViewFlag)
                                                           Catch ex As Exception
                                                               MessageBox.Show(String.Format(CommonMassage.UpdateError, ex.Message, ex.StackTrace), _
                                                                               My.Application.Info.ProductName, MessageBoxButtons.OK)
                                                           Finally
                                                               ' Disposed in Finally so it is released even when
                                                               ' GetBookBuildingList throws.
                                                               acControl.Dispose()
                                                               acControl = Nothing
                                                           End Try

                                                           Return RetDt

                                                       End Function)

        ' Holds either the data set from acControl or the empty one created at the start.
        Return dtBookBuilding

    End Function

    ''' <summary>
    ''' 配布先から最新情報を取得する
    ''' </summary>
    Public Async Function GetInfoNetData() As Threading.Tasks.Task(Of String)

        ' Captured by the lambda; it stays empty when the file has no lines or any step fails.
        Dim RetInfo As String = String.Empty

        Dim RetData As String = Await Task.Run(Function()

                                                   'WebClient作成
                                                   Dim wc As New System.Net.WebClient()

                                                   wc.Proxy = Nothing
                                                   Dim bs As System.IO.Stream = Nothing
                                                   Dim sr As System.IO.StreamReader = Nothing
                                                   Try
                                                       'URL等の情報を設定する
                                                       Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(ENCODE)

                                                       bs = wc.OpenRead(NEW_INFO_URL)
                                                       sr = New System.IO.StreamReader(bs, enc)
                                                       Dim Buffer1 As String = sr.ReadLine

                                                       ' Only the first line is read, and any later lines
                                                       ' are ignored.
                                                       If IsNothing(Buffer1) = False Then
                                                           Dim RecAry() As String = Buffer1.Split(Chr(9))

                                                           ' Split on tab; a line with no tab yields the whole
                                                           ' line as field 0.
                                                           RetInfo = RecAry(TXT_INFO_VER)
                                                       End If

                                                       sr.Close()
                                                       bs.Close()

                                                   Catch ex As Exception
                                                       ' After the message the lambda still returns
                                                       ' RetInfo, which is still empty at this point.
                                                       DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(CommonMassage.NetError),
                                                                                                  My.Application.Info.ProductName,
                                                                                                  MessageBoxButtons.OK,
                                                                                                  MessageBoxIcon.Error,
                                                                                                  MessageBoxDefaultButton.Button1)

                                                   Finally
                                                       If sr IsNot Nothing Then sr.Close()
                                                       If bs IsNot Nothing Then bs.Close()
                                                       wc.Dispose()
                                                   End Try

                                                   Return RetInfo

                                               End Function)

        ' An empty result stands for both an empty file and a failed download, so callers cannot
        ' tell them apart.
        Return RetData

    End Function

End Module
