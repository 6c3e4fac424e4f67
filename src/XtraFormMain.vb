' Loads the IPO schedule into the grid through BookBuildingRefresh, which rebuilds the data
' source, hides and formats columns, restores a selection and then calls the selection handler to
' fill the detail labels and rebuild one account panel per account. A panel edit raises
' EntryChange, which saves the entry and writes the new stance and a timestamp straight into the
' selected grid row, so CellFormatting can show and colour it without a reload. Menu and dialog
' actions end by calling BookBuildingRefresh, with flags that choose whether network data is
' fetched and whether the first row or the previous row index is selected. The current data file
' path is shared through CommonClass and is put back if switching to another file throws. Window
' size, position and splitter positions are kept in My.Settings between runs.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' Main window. It lists the IPO schedule, shows the selected offering's details, and shows one
''' entry panel per brokerage account. Grid column layout for N accounts: 0 id, 1 stop flag, 2-9
''' visible data, 10 and 11 BB period from/to, 12 purchase period end, 13..12+N account stances (hidden),
''' 13+N..12+2N entry timestamps, last column N itself. Example with N = 3: stances in 13-15,
''' timestamps in 16-18, count in 19.
''' </summary>
Public Class XtraFormMain

    '最新情報
    Private Sub ToolStripMenuItemRefresh_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemRefresh.Click

        ' Focusing the grid moves focus away from the comment editor if it has it, which raises
        ' that editor's Validated event and stores a pending comment before the list is reloaded.
        Me.DataGridViewBBList.Focus()

        '全件更新
        BookBuildingRefresh(True, True, True)

    End Sub


    '証券会社の割当口座設定画面
    Private Sub ToolStripMenuItemStockbroker_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemStockbroker.Click

        Me.DataGridViewBBList.Focus()

        Dim xfm As New XtraFormAccount
        xfm.ShowDialog()
        xfm.Dispose()

        '全件更新
        If xfm.Result = True Then
            ' Only local data is reloaded, and the previous row index is kept instead of jumping
            ' to the first row.
            BookBuildingRefresh(False, True, False)

        End If

    End Sub

    '検索データの色分け
    Private Sub DataGridViewBBList_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles DataGridViewBBList.CellFormatting

        '色をセットする
        If DataGridViewBBList.Item(COL_STOP_FLAG, e.RowIndex).Value.ToString = "1" Then
            ' A stop flag of "1" greys the whole row out.
            e.CellStyle.ForeColor = Color.Silver
        Else
            e.CellStyle.ForeColor = Color.Black
        End If

        ' The forecast rank is coloured the same way as the rank label in the detail panel.
        If e.ColumnIndex = COL_FORECAST_RANK Then
            e.CellStyle.ForeColor = GetRankForeColor(e.Value.ToString)
            ' FormattingApplied tells the grid the value needs no further formatting of its own.
            e.FormattingApplied = True

        End If

        ' Every row's last column holds the account count N. Example with N = 3: the grid has 20
        ' columns, and column 19 yields 3. The cell text is converted to Integer implicitly.
        Dim AccontCount As Integer = DataGridViewBBList.Item(DataGridViewBBList.ColumnCount - 1, e.RowIndex).Value.ToString

        ' Stances start at COL_FIXING_INDEX + 1, which is column 13 in the layout, so this range
        ' holds exactly the timestamp columns. With N = 3, COL_FIXING_INDEX + N is 15, so columns
        ' 16 to 18 pass. The stance columns and the count column fall outside.
        If e.ColumnIndex > COL_FIXING_INDEX + AccontCount And e.ColumnIndex < DataGridViewBBList.ColumnCount - 1 Then

            '取引スタンス名
            If e.ColumnIndex >= COL_FIXING_INDEX + AccontCount + 1 And e.ColumnIndex < DataGridViewBBList.ColumnCount - 1 And e.Value.ToString = "" = False Then
                ' The stance for timestamp column c sits N columns to the left. Example with N =
                ' 3: column 17 reads its stance from column 14. A non-empty timestamp cell is
                ' replaced by the stance name built from that stance and the BB period columns.
                e.Value = GetStanceName(DataGridViewBBList.Item(e.ColumnIndex - AccontCount, e.RowIndex).Value.ToString, DataGridViewBBList.Item(COL_BBFR_DATE, e.RowIndex).Value, DataGridViewBBList.Item(COL_BBTO_DATE, e.RowIndex).Value)
            End If

            'スタンス情報をフォント色
            Select Case IsCautionStance(DataGridViewBBList.Item(e.ColumnIndex - AccontCount, e.RowIndex).Value.ToString, DataGridViewBBList.Item(COL_BBTO_DATE, e.RowIndex).Value, DataGridViewBBList.Item(COL_PETO_DATE, e.RowIndex).Value)
                ' IsCautionStance gets the stance together with the BB end date and the purchase
                ' end date. Codes "1" to "3" map to increasingly strong warm colours.
                ' SelectionForeColor is set as well, so the colour stays when the row is selected.
                Case "1"
                    e.CellStyle.ForeColor = Color.Moccasin
                    e.CellStyle.SelectionForeColor = Color.Moccasin
                Case "2"
                    e.CellStyle.ForeColor = Color.LightSalmon
                    e.CellStyle.SelectionForeColor = Color.LightSalmon
                Case "3"
                    e.CellStyle.ForeColor = Color.OrangeRed
                    e.CellStyle.SelectionForeColor = Color.OrangeRed
                Case Else
                    ' Any other code resets the cell to black. This overrides the silver set above
                    ' for stopped rows, but only in the timestamp columns.
                    e.CellStyle.ForeColor = Color.Black
                    e.CellStyle.SelectionForeColor = Color.Black

            End Select

            e.FormattingApplied = True

        End If

    End Sub


    'ブックビルディング内容表示
    Private Sub DataGridViewBBList_DoubleClick(sender As Object, e As EventArgs) Handles DataGridViewBBList.DoubleClick

        ' Both conditions are evaluated because Or does not short-circuit. That is harmless here,
        ' since each one only reads a count.
        If DataGridViewBBList.RowCount = 0 Or DataGridViewBBList.SelectedRows.Count = 0 Then Exit Sub

        ' Rows whose id compares below MANUAL_ENTRY_MIN_BBID do not open the editor.
        If DataGridViewBBList.SelectedRows(0).Cells(COL_BB_ID).Value < MANUAL_ENTRY_MIN_BBID Then Exit Sub

        Dim xfm As New XtraFormBB
        xfm.BBId = DataGridViewBBList.SelectedRows(0).Cells(COL_BB_ID).Value
        xfm.ShowDialog(Me)
        xfm.Dispose()

        ' Result is True only when the editor saved. The list is then reloaded from local data
        ' with the first row selected, and BBListSelect is given the id the editor holds.
        If xfm.Result = True Then

            '最新情報取得
            BookBuildingRefresh(False, True, True)

            '選択リストの移動
            BBListSelect(xfm.BBId)

        End If

    End Sub

    '選択行の移動
    Private Sub BBListSelect(ByVal BBid As String)

        Dim bFlg As Boolean = False

        If DataGridViewBBList.RowCount <= 0 Then Exit Sub

        ' Linear scan; the first row whose id equals BBid is selected. The comparison runs on the
        ' cell's Object value against the string.
        For i As Integer = 0 To DataGridViewBBList.RowCount - 1
            If DataGridViewBBList.Rows(i).Cells(COL_BB_ID).Value = BBid Then
                DataGridViewBBList.Rows(i).Selected = True
                bFlg = True
                Exit For

            End If
        Next

        ' When no row has the id, the selection falls back to row 0. The RowCount check above
        ' guarantees that row exists.
        If bFlg = False Then
            DataGridViewBBList.Rows(0).Selected = True
        End If

    End Sub


    '選択しデータの切り替え
    Private Sub DataGridViewBBList_RowEnter(sender As Object, e As EventArgs) Handles DataGridViewBBList.SelectionChanged

        ' This handler runs once the selection has changed and reads SelectedRows instead of its
        ' arguments, so it can be called with Nothing after sorting or reloading. With no
        ' selection, every detail field is cleared and reset to white.
        If DataGridViewBBList.RowCount = 0 Or DataGridViewBBList.SelectedRows.Count = 0 Then
            '初期化
            HyperLinkEditStockName.Text = String.Empty
            ' Tag holds the link target used by HyperLinkEditStockName_OpenLink. An empty string
            ' makes that handler return at once.
            HyperLinkEditStockName.Tag = String.Empty
            LabelControlMarketName.Text = String.Empty
            LabelControlForecastRank.Text = String.Empty
            LabelControlForecastRank.ForeColor = Color.White
            LabelControlPPDateTitle.ForeColor = Color.White
            LabelControlPPDate.ForeColor = Color.White
            LabelControlPPDate.Text = String.Empty
            LabelControlBBDateTitle.ForeColor = Color.White
            LabelControlBBDate.ForeColor = Color.White
            LabelControlBBDate.Text = String.Empty
            LabelControlOPDateTitle.ForeColor = Color.White
            LabelControlOPDate.ForeColor = Color.White
            LabelControlOPDate.Text = String.Empty
            LabelControlPEDateTitle.ForeColor = Color.White
            LabelControlPEDate.ForeColor = Color.White
            LabelControlPEDate.Text = String.Empty
            LabelControlMarketDateTitle.ForeColor = Color.White
            LabelControlMarketDate.ForeColor = Color.White
            LabelControlMarketDate.Text = String.Empty
            LabelControlOfferNumber.Text = String.Empty
            LabelControlOANumber.Text = String.Empty
            LabelControlPPPrice.Text = String.Empty
            LabelControlOfferPrice.Text = String.Empty
            LabelControlOpeningPrice.Text = String.Empty
            LabelControlFcPriceRate.Text = String.Empty
            LabelControlFcBreakingRate.Text = String.Empty
            TextEditBBComment.Text = String.Empty
            ' Each panel is detached from EntryChange before it is disposed, so no disposed panel
            ' keeps a handler pointing back into this form.
            For Each oldUser As UserControlAccount In FlowLayoutPanelEntry.Controls.OfType(Of UserControlAccount)().ToArray()
                RemoveHandler oldUser.EntryChange, AddressOf EntryChange
                oldUser.Dispose()
            Next
            FlowLayoutPanelEntry.Controls.Clear()
            Exit Sub
        End If

        ' GetEntryList_BookBuilding returns the offering in table BookBuilding and one row per
        ' account in EntryAccount. Row 0 of BookBuilding is read without a check, so the selected
        ' id must have a row there.
        Dim cApp As New ControlApp
        Dim ds As DataSet = cApp.GetEntryList_BookBuilding(DataGridViewBBList.SelectedRows(0).Cells(COL_BB_ID).Value)
        Dim dtAccount As DataSetApp.EntryAccountDataTable = ds.Tables("EntryAccount")
        Dim dtBB As DataSetApp.BookBuildingDataTable = ds.Tables("BookBuilding")
        Dim rowBB As DataSetApp.BookBuildingRow = dtBB.Rows(0)

        '銘柄名
        HyperLinkEditStockName.Text = rowBB.StockName
        ' Business becomes the link target. The OpenLink handler opens it only if it parses as an
        ' absolute http or https URI.
        HyperLinkEditStockName.Tag = rowBB.Business

        '市場
        LabelControlMarketName.Text = rowBB.MarketName

        '予想
        LabelControlForecastRank.Text = rowBB.ForecastRank

        LabelControlForecastRank.ForeColor = GetRankForeColor(LabelControlForecastRank.Text)

        '仮条件決定月日
        LabelControlPPDate.Text = DateFormatParse(rowBB.PPDate, "M/d(ddd)")

        '仮条件日付設定
        DateLabelColorSet(rowBB.PPDate, rowBB.PPDate, LabelControlPPDateTitle, LabelControlPPDate)

        'ブックビルディング仮月日
        If String.Empty.Equals(rowBB.BBRFDate) = True Then
            ' An empty BB start date shows a blank label rather than a lone " - ".
            LabelControlBBDate.Text = String.Empty
        Else
            ' Both ends use "M/d(ddd)": month and day without leading zeros, then the culture's
            ' abbreviated weekday in brackets.
            LabelControlBBDate.Text = String.Format("{0} - {1}", DateFormatParse(rowBB.BBRFDate, "M/d(ddd)"), DateFormatParse(rowBB.BBTODate, "M/d(ddd)"))
        End If
        'ブックビルディング日付設定
        DateLabelColorSet(rowBB.BBRFDate, rowBB.BBTODate, LabelControlBBDateTitle, LabelControlBBDate)

        '公募価格決定月日
        LabelControlOPDate.Text = DateFormatParse(rowBB.OPDate, "M/d(ddd)")
        '公募価格決定月日設定
        DateLabelColorSet(rowBB.OPDate, rowBB.OPDate, LabelControlOPDateTitle, LabelControlOPDate)

        '購入期間
        If String.Empty.Equals(rowBB.PEFRDate) = True Then
            LabelControlPEDate.Text = String.Empty
        Else
            LabelControlPEDate.Text = String.Format("{0} - {1}", DateFormatParse(rowBB.PEFRDate, "M/d(ddd)"), DateFormatParse(rowBB.PETODate, "M/d(ddd)"))
        End If
        '購入期間設定
        DateLabelColorSet(rowBB.PEFRDate, rowBB.PETODate, LabelControlPEDateTitle, LabelControlPEDate)

        '上場予定日
        LabelControlMarketDate.Text = DateFormatParse(rowBB.MarketDate, "M/d(ddd)")
        '上場予定日設定
        DateLabelColorSet(rowBB.MarketDate, rowBB.MarketDate, LabelControlMarketDateTitle, LabelControlMarketDate)

        '公募株式数
        LabelControlOfferNumber.Text = DecimalFormatParse(DecimalAdd(rowBB.OfferNumber, rowBB.SaleNumber), "#,0")
        'O.A.株
        LabelControlOANumber.Text = DecimalFormatParse(rowBB.OANumber, "#,0")

        '仮条件価格
        If rowBB.PPFRPrice = rowBB.PPTOPrice Then
            ' Equal bounds show one price. Otherwise both are shown, for example "1,200 - 1,400"
            ' with the "#,0" grouping.
            LabelControlPPPrice.Text = DecimalFormatParse(rowBB.PPFRPrice, "#,0")
        Else
            LabelControlPPPrice.Text = String.Format("{0} - {1}", DecimalFormatParse(rowBB.PPFRPrice, "#,0"), DecimalFormatParse(rowBB.PPTOPrice, "#,0"))
        End If

        '公募価格
        LabelControlOfferPrice.Text = DecimalFormatParse(rowBB.OfferPrice, "#,0")
        '初値
        LabelControlOpeningPrice.Text = DecimalFormatParse(rowBB.OpeningPrice, "#,0")

        If rowBB.FCFRPriceRate = rowBB.FCTOPriceRate Then
            ' When both forecast bounds are equal, one value is shown with no "+" sign. "P0" is
            ' the standard .NET percentage pattern with no decimals, so 0.3 displays as 30 with
            ' the culture's percent sign.
            LabelControlFcPriceRate.Text = DecimalFormatParse(rowBB.FCFRPriceRate, "P0")
        Else
            Dim fromSign As String = String.Empty
            Dim toSign As String = String.Empty

            ' Only a strictly positive bound gets a "+". A negative bound carries its own minus
            ' sign from formatting, and zero gets none. Example: bounds -0.1 and 0.3 show as -10%
            ' ～ +30%.
            If CDec(rowBB.FCFRPriceRate) > 0 Then
                fromSign = "+"
            End If

            If CDec(rowBB.FCTOPriceRate) > 0 Then
                toSign = "+"
            End If

            LabelControlFcPriceRate.Text = String.Format("{0}{1} ～ {2}{3}", fromSign, DecimalFormatParse(rowBB.FCFRPriceRate, "P0"), toSign, DecimalFormatParse(rowBB.FCTOPriceRate, "P0"))
        End If

        '予想公募割率
        LabelControlFcBreakingRate.Text = DecimalFormatParse(rowBB.BreakingRate, "P0")

        TextEditBBComment.Text = rowBB.Comment

        ' The panels are rebuilt for each selection. Each panel's Tag holds its account's position
        ' i, which EntryChange uses to find its grid columns. The old panels are released first.
        For Each oldUser As UserControlAccount In FlowLayoutPanelEntry.Controls.OfType(Of UserControlAccount)().ToArray()
            RemoveHandler oldUser.EntryChange, AddressOf EntryChange
            oldUser.Dispose()
        Next
        FlowLayoutPanelEntry.Controls.Clear()
        For i As Integer = 0 To dtAccount.Rows.Count - 1
            Dim rowAccount As DataSetApp.EntryAccountRow = dtAccount.Rows(i)
            Dim user As New UserControlAccount
            user.BBID = DataGridViewBBList.SelectedRows(0).Cells(COL_BB_ID).Value
            user.AccountID = rowAccount.AccountID
            user.AccountName = rowAccount.AccountName

            ' A setting of "0" derives the allotment as LotteryAllocation × AllotNumber ÷ Unit.
            ' Example: 0.1 × 10000 ÷ 100 = 10. Any other setting shows the stored AllotNumber as
            ' it is. A Unit of zero makes the decimal division throw.
            If My.Settings.Assignmentnumber = "0" Then
                user.AllotNumber = CDec(Decimal.Parse(rowAccount.LotteryAllocation) * Decimal.Parse(rowAccount.AllotNumber) / rowBB.Unit)
            Else
                user.AllotNumber = rowAccount.AllotNumber
            End If

            user.Stance = rowAccount.Stance
            user.EntryNumber = rowAccount.EntryNumber
            user.Comment = rowAccount.Comment
            ' The If expression is typed Date, so an unparsable or empty date gives Date's default
            ' value (1/1/0001 00:00), not a null.
            user.BBFromDate = If(IsDate(rowBB.BBRFDate), CDate(rowBB.BBRFDate), Nothing)
            user.BBToDate = If(IsDate(rowBB.BBTODate), CDate(rowBB.BBTODate), Nothing)
            user.PEFromDate = If(IsDate(rowBB.PEFRDate), CDate(rowBB.PEFRDate), Nothing)
            user.PEToDate = If(IsDate(rowBB.PETODate), CDate(rowBB.PETODate), Nothing)
            user.Tag = i
            FlowLayoutPanelEntry.Controls.Add(user)

            '変更イベント
            AddHandler user.EntryChange, AddressOf EntryChange
        Next

    End Sub

    '日付の色の設定
    Private Sub DateLabelColorSet(ByVal _fromDate As String, ByVal _toDate As String, _titleControl As DevExpress.XtraEditors.LabelControl, _labelControl As DevExpress.XtraEditors.LabelControl)
        Try
            If CDate(_fromDate) <= Today And Today <= CDate(_toDate) Then
                _titleControl.ForeColor = Color.Moccasin
                _labelControl.ForeColor = Color.Moccasin
            ElseIf CDate(_toDate) < Today Then
                _titleControl.ForeColor = Color.Silver
                _labelControl.ForeColor = Color.Silver
            Else
                _titleControl.ForeColor = Color.White
                _labelControl.ForeColor = Color.White
            End If
        Catch ex As Exception
            _titleControl.ForeColor = Color.White
            _labelControl.ForeColor = Color.White
        End Try
    End Sub

    '変更イベント
    Private Sub EntryChange(sender As Object, e As EventArgs)

        If DataGridViewBBList.SelectedRows.Count = 0 Then Exit Sub

        Dim user As UserControlAccount = sender

        ' A detached row from a new EntryDataTable carries the panel's values to SetEntry. It is
        ' never added to any table.
        Dim rowEntry As DataSetApp.EntryRow = New DataSetApp.EntryDataTable().NewEntryRow

        rowEntry.BBID = user.BBID
        rowEntry.AccountID = user.AccountID
        rowEntry.Stance = user.Stance
        rowEntry.EntryNumber = user.EntryNumber
        rowEntry.Comment = user.Comment

        'DBに保存
        Dim cApp As New ControlApp
        cApp.SetEntry(rowEntry)

        ' The stance goes to column COL_FIXING_INDEX + 1 + i, and the timestamp goes N columns
        ' further, with N read from row 0's last column. Example with i = 1 and N = 3: stance
        ' column 14, timestamp column 17, as in the layout. Because the timestamp cell is now
        ' non-empty, CellFormatting replaces it with the stance name.
        DataGridViewBBList.SelectedRows(0).Cells(CInt(user.Tag) + COL_FIXING_INDEX + 1).Value = rowEntry.Stance
        Dim lastcolumnPos As Integer = CInt(user.Tag) + COL_FIXING_INDEX + 1 + CInt(DataGridViewBBList(DataGridViewBBList.ColumnCount - 1, 0).Value.ToString)
        DataGridViewBBList.SelectedRows(0).Cells(lastcolumnPos).Value = Now

    End Sub


    'ブックビルディング備考memo
    Private Sub TextEditBBComment_Validated(sender As Object, e As EventArgs) Handles TextEditBBComment.Validated

        ' The trimmed text is stored against whichever row is selected at the moment focus leaves
        ' the editor.
        If DataGridViewBBList.RowCount = 0 Or DataGridViewBBList.SelectedRows.Count = 0 Then Exit Sub

        Dim cApp As New ControlApp
        cApp.SetBookBuildingComment(DataGridViewBBList.SelectedRows(0).Cells(COL_BB_ID).Value, TextEditBBComment.Text.Trim)

    End Sub

    'フォームサイズを記録
    Private Sub XtraFormMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' A minimized window is not recorded, so the last normal size, position and state are kept
        ' for the next start.
        If Me.WindowState = FormWindowState.Minimized Then Exit Sub

        My.Settings.WindowState = Me.WindowState
        My.Settings.LocationX = Me.Location.X
        My.Settings.LocationY = Me.Location.Y
        My.Settings.Width = Me.Width
        My.Settings.Heigth = Me.Height
        My.Settings.ListSplitterPosition = SplitContainerControlMainList.SplitterPosition
        My.Settings.DetailSplitterPosition = SplitContainerControlDetail.SplitterPosition

        My.Settings.Save()

    End Sub

    'フォームの開始処理
    Private Sub XtraFormMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'フォームサイズを復元
        If My.Settings.WindowState <> FormWindowState.Minimized And My.Settings.Width > 0 And My.Settings.Heigth > 0 Then

            ' Saved values are applied only when width and height are positive and the stored
            ' state is not minimized. Otherwise the designer layout stays.
            Me.WindowState = My.Settings.WindowState
            Me.Location = New Point(My.Settings.LocationX, My.Settings.LocationY)
            Me.Width = My.Settings.Width
            Me.Height = My.Settings.Heigth
            Me.SplitContainerControlMainList.SplitterPosition = My.Settings.ListSplitterPosition
            Me.SplitContainerControlDetail.SplitterPosition = My.Settings.DetailSplitterPosition

        End If

        ' DoEvents processes pending window messages, so the restored layout can paint before the
        ' upgrade and the data load run.
        Application.DoEvents()

        'Version Up
        Dim cApp As New ControlApp

        Try
            ' If upgrading the data file throws, the message and stack trace are shown, and End
            ' stops the application immediately instead of loading the list.
            cApp.VersionUpData()
        Catch ex As Exception
            MessageBox.Show(String.Format(CommonMassage.UpdateError, ex.Message, ex.StackTrace), My.Application.Info.ProductName, MessageBoxButtons.OK)
            End
        End Try


        '初期化
        If My.Settings.AutoNetDataGet = NETDATA_AUTO Then
            '全件更新
            BookBuildingRefresh(True, True, True)
        Else
            ' NETDATA_AUTO fetches network data on start. Any other value loads only local
            ' data.
            BookBuildingRefresh(False, True, True)
        End If

        '名称設定
        FormTitleSet()

        'バージョンアップ確認
        NewVersionReleaseCheck()

    End Sub

    'アーカイブに移行
    Private Sub ToolStripMenuItemArchive_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemArchive.Click

        Me.DataGridViewBBList.Focus()
        ArchiveMove()

    End Sub

    'アーカイブ移動
    Private Sub ArchiveMove()

        ' Both conditions are evaluated, since Or does not short-circuit.
        If DataGridViewBBList.RowCount = 0 Or DataGridViewBBList.SelectedRows.Count = 0 Then Exit Sub

        Dim cApp As New ControlApp
        ' The selected offering is marked "Archive". The reload keeps the previous row index, so
        ' the selection lands on the row that moved into that position, or on the last row if the
        ' list got shorter.
        cApp.SetBookBuildingArchive(DataGridViewBBList.SelectedRows(0).Cells(COL_BB_ID).Value, "Archive")

        '全件更新
        BookBuildingRefresh(False, True, False)

    End Sub

    'アーカイブ内容表示
    Private Sub ToolStripMenuItemArchiveList_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemArchiveList.Click

        Me.DataGridViewBBList.Focus()

        Dim xfm As New XtraFormArchive
        xfm.ShowDialog(Me)
        xfm.Dispose()

        ' Result is True when the archive dialog changed data. The list is then reloaded with the
        ' first row selected.
        If xfm.Result = True Then

            '全件更新
            BookBuildingRefresh(False, True, True)

        End If

    End Sub

    '閉じる
    Private Sub ToolStripMenuItemExit_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemExit.Click
        Me.Close()
    End Sub

    'データファイルを開く
    Private Async Sub ToolStripMenuItemFileOpen_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemFileOpen.Click

        Me.DataGridViewBBList.Focus()

        Dim oldDatabaseFile As String
        Dim oldDatabaseFileName As String

        'ダイアログボックスのタイトルを指定する
        OpenFileDialogDatabase.Title = "データファイルを開く"
        'はじめのファイル名を指定する
        OpenFileDialogDatabase.FileName = String.Empty
        '「ファイルの種類」に表示される選択肢を指定する
        OpenFileDialogDatabase.Filter = "データファイル(*.eimd)|*.eimd|すべてのファイル(*.*)|*.*"
        '[ファイルの種類]ではじめに選択されるものを指定する
        OpenFileDialogDatabase.FilterIndex = 1
        'ダイアログボックスを閉じる前に現在のディレクトリを復元する
        OpenFileDialogDatabase.RestoreDirectory = True
        'ダイアログを表示する
        If OpenFileDialogDatabase.ShowDialog() = Windows.Forms.DialogResult.OK Then
        Else
            Exit Sub
        End If

        ' The current paths are kept so they can be put back if the new file fails.
        oldDatabaseFile = CommonClass.DatabaseFile
        oldDatabaseFileName = CommonClass.DatabaseFileName

        CommonClass.DatabaseFile = OpenFileDialogDatabase.FileName
        CommonClass.DatabaseFileName = System.IO.Path.GetFileName(OpenFileDialogDatabase.FileName)

        Try
            Dim cApp As New ControlApp
            ' VersionUpData runs against the newly chosen file first. An exception from it, or
            ' from the awaited reload, sends control to the Catch.
            cApp.VersionUpData()

            '全件更新
            Await BookBuildingRefresh(False, True, True)
            ' The path is remembered for later sessions only after the new file upgraded and
            ' loaded without an exception.
            My.Settings.DataFile = CommonClass.DatabaseFile
            My.Settings.Save()
        Catch ex As Exception

            ' Rollback: the old paths are put back, the old file's list is reloaded, and the user
            ' is told the chosen file is not a valid data file. My.Settings.DataFile is left
            ' unchanged.
            CommonClass.DatabaseFile = oldDatabaseFile
            CommonClass.DatabaseFileName = oldDatabaseFileName

            '全件更新
            BookBuildingRefresh(False, True, True)

            MessageBox.Show(CommonMassage.NotRegularFile, My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try


        ' Runs on both success and rollback, so the title always names the file now in use.
        FormTitleSet()

    End Sub

    'データファイルのある場所を開く
    Private Sub ToolStripMenuItemForderOpen_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemForderOpen.Click

        ' Process.Start on a directory path opens that folder in the shell's file browser.
        Process.Start(System.IO.Path.GetDirectoryName(CommonClass.DatabaseFile))

    End Sub

    '名前を付けて保存
    Private Async Sub ToolStripMenuItemAsFile_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemAsFile.Click

        Me.DataGridViewBBList.Focus()

        Me.Cursor = Cursors.WaitCursor
        System.Threading.Thread.Sleep(1500)
        Me.Cursor = Cursors.Default

        'ダイアログボックスのタイトルを指定する
        SaveFileDialogDatabase.Title = "データファイルを保存"
        'はじめのファイル名を指定する
        SaveFileDialogDatabase.FileName = String.Empty
        '「ファイルの種類」に表示される選択肢を指定する
        SaveFileDialogDatabase.Filter = "データファイル(*.eimd)|*.eimd|すべてのファイル(*.*)|*.*"
        '[ファイルの種類]ではじめに選択されるものを指定する
        SaveFileDialogDatabase.FilterIndex = 1
        'ダイアログボックスを閉じる前に現在のディレクトリを復元する
        SaveFileDialogDatabase.RestoreDirectory = True
        '上書きしていいか確認する
        SaveFileDialogDatabase.OverwritePrompt = True
        'ダイアログを表示する
        If SaveFileDialogDatabase.ShowDialog() = Windows.Forms.DialogResult.OK Then
        Else
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            System.Threading.Thread.Sleep(7000)
            ' The last argument allows an existing target to be overwritten; the dialog has
            ' already asked the user about that. If the copy throws, a message is shown, Finally
            ' restores the cursor and the form keeps its current file.
            My.Computer.FileSystem.CopyFile(CommonClass.DatabaseFile, SaveFileDialogDatabase.FileName, True)
        Catch ex As Exception
            MessageBox.Show(String.Format(CommonMassage.NotRun, "データファイルの保存場所を変更"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default

        End Try

        ' The form switches to the copy only after a successful copy, with the same rollback as
        ' opening a file.
        Dim oldDatabaseFile As String = CommonClass.DatabaseFile
        Dim oldDatabaseFileName As String = CommonClass.DatabaseFileName

        CommonClass.DatabaseFile = SaveFileDialogDatabase.FileName
        CommonClass.DatabaseFileName = System.IO.Path.GetFileName(SaveFileDialogDatabase.FileName)

        Try
            '全件更新
            Await BookBuildingRefresh(False, True, True)
            My.Settings.DataFile = CommonClass.DatabaseFile
            My.Settings.Save()
        Catch ex As Exception

            CommonClass.DatabaseFile = oldDatabaseFile
            CommonClass.DatabaseFileName = oldDatabaseFileName

            '全件更新
            BookBuildingRefresh(False, True, True)

            MessageBox.Show(CommonMassage.NotRegularFile, My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


        FormTitleSet()


    End Sub

    'フォームタイトル設定
    Private Sub FormTitleSet()
        Dim fvi As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location)
        ' The title is the data file name without extension, then the application name, then
        ' major.minor.build from the executable. Example: data.eimd with version 1.4.2 gives "data
        ' - " followed by the application name and " 1.4.2".
        Me.Text = System.IO.Path.GetFileNameWithoutExtension(CommonClass.DatabaseFileName) + " - " + CommonClass.ApricationName + " " + fvi.ProductMajorPart.ToString + "." + fvi.ProductMinorPart.ToString + "." + fvi.ProductBuildPart.ToString
    End Sub

    Private Sub ToolStripMenuItemVersion_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemVersion.Click

        Dim xfm As New XtraFormVersion
        xfm.ShowDialog(Me)
        xfm.Dispose()

    End Sub

    'IPOスケジュールの登録[手動]
    Private Sub ToolStripMenuItemBBEdit_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemBBEdit.Click

        Me.DataGridViewBBList.Focus()

        BBEditShow()

    End Sub

    'BB情報手動入力画面を表示
    Private Sub BBEditShow()

        Dim xfm As New XtraFormBB
        xfm.BBId = String.Empty
        xfm.ShowDialog(Me)
        xfm.Dispose()

        ' Unlike the double-click path, nothing reselects the new record; the reload selects the
        ' first row.
        If xfm.Result = True Then

            '最新情報取得
            BookBuildingRefresh(False, True, True)

        End If

    End Sub

    '市況掲示板へ移動
    Private Sub HyperLinkEditStockName_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles HyperLinkEditStockName.OpenLink

        If String.Empty.Equals(HyperLinkEditStockName.Tag) Then Exit Sub

        Dim link As Uri = Nothing
        ' Only an absolute URI with the http or https scheme is opened. Relative text, file URIs
        ' and other schemes are ignored.
        If Not Uri.TryCreate(Convert.ToString(HyperLinkEditStockName.Tag), UriKind.Absolute, link) Then Exit Sub
        If link.Scheme <> Uri.UriSchemeHttp AndAlso link.Scheme <> Uri.UriSchemeHttps Then Exit Sub

        Try
            ' Any failure to launch the browser is swallowed, so the click does nothing visible.
            Process.Start(link.AbsoluteUri)
        Catch ex As Exception
        End Try

    End Sub

    'アーカイブへ移動
    Private Sub ToolStripMenuItemArchiveMainList_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemArchiveMainList.Click

        ' Context-menu entry that shares ArchiveMove with the main menu. Unlike the menu handler,
        ' it does not focus the grid first.
        ArchiveMove()

    End Sub

    'IPOスケジュールの登録[手動]
    Private Sub ToolStripMenuItemBBEditMainList_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemBBEditMainList.Click

        BBEditShow()

    End Sub

    'オンラインヘルプ
    Private Sub ToolStripMenuItemOnlineHelp_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemOnlineHelp.Click

        Try
            ' Any failure to start the browser is ignored.
            Process.Start("http://www.softvendor.example/IPOManager_onlinehelp_01.html")
        Catch ex As Exception
        End Try

    End Sub

    Private Sub DataGridViewBBList_Sorted(sender As Object, e As EventArgs) Handles DataGridViewBBList.Sorted

        ' A sort can leave a different row selected, so the detail labels and account panels are
        ' rebuilt for whatever is selected now.
        DataGridViewBBList_RowEnter(sender, Nothing)

    End Sub

    'オプション画面
    Private Sub ToolStripMenuItemOption_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemOption.Click

        Me.DataGridViewBBList.Focus()

        Dim xfm As New XtraFormSetting
        xfm.ShowDialog()
        xfm.Dispose()

        '全件更新
        If xfm.Result = True Then
            ' Saved options trigger a reload from local data that keeps the previous row index.
            BookBuildingRefresh(False, True, False)

        End If

    End Sub

    '証券会社の抽選割当率設定画面
    Private Sub ToolStripMenuItemStockbrokerEdit_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemStockbrokerEdit.Click

        Me.DataGridViewBBList.Focus()

        Dim xfm As New XtraFormStockbrokerEdit
        xfm.ShowDialog()
        xfm.Dispose()

        '全件更新
        If xfm.Result = True Then
            ' Saved stockbroker changes reload the list from local data. The selection handler
            ' then rebuilds the account panels from the new entry data.
            BookBuildingRefresh(False, True, False)

        End If

    End Sub

    '新しいバージョンをリリースしました！
    Private Sub ToolStripMenuItemInfo_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemInfo.Click

        Try
            Process.Start("http://www.softvendor.example/IPOManager.html")
        Catch ex As Exception
        End Try


    End Sub

    '新しいバージョンを取得
    Private Async Function NewVersionReleaseCheck() As Task

        ' GetInfoNetData gives the published version text, or an empty string when there is none.
        Dim xVersion = Await CommonModule.GetInfoNetData()

        Dim fvi As System.Diagnostics.FileVersionInfo = System.Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly().Location)

        ' An empty result keeps the notice hidden. The notice is shown only when the fetched
        ' version is greater than this build's major.minor.build, compared part by part.
        If String.Empty.Equals(xVersion) Then
            ToolStripMenuItemInfo.Visible = False
        Else
            ' Version compares part by part as numbers, so 1.4.10 is greater than 1.4.9. Text that
            ' Version cannot parse throws inside this Async function.
            If New Version(xVersion) > New Version(fvi.ProductMajorPart, fvi.ProductMinorPart, fvi.ProductBuildPart) Then
                ToolStripMenuItemInfo.Visible = True
            End If
        End If


    End Function

    ''' <summary>
    ''' _NetFlag is passed on to GetBookBuildingNetData, and _FirstSelect chooses between selecting
    ''' row 0 and restoring the previous row index. The refresh menu is disabled and the progress
    ''' panel shown until the load ends.
    ''' </summary>
    Private Async Function BookBuildingRefresh(ByVal _NetFlag As Boolean, ByVal _SelectedRow As Boolean, ByVal _FirstSelect As Boolean) As Task(Of Boolean)
        Me.ToolStripMenuItemRefresh.Enabled = False
        Me.ProgressPanelGetNetData.Visible = True

        Dim _index As Integer

        ' The index is read before the data source is cleared, because clearing it drops the
        ' current selection.
        If Me.DataGridViewBBList.SelectedRows.Count > 0 Then
            _index = Me.DataGridViewBBList.SelectedRows(0).Index
        Else
            _index = -1
        End If

        ' Clearing DataSource drops the old rows and columns, so the columns are regenerated from
        ' the new table. Their count depends on the number of accounts.
        Me.DataGridViewBBList.DataSource = Nothing

        Try

            Dim ds As DataSet = Await CommonModule.GetBookBuildingNetData(_NetFlag, True)
            ' The number of rows in Account is the N used below to find the stance and timestamp
            ' columns. It must match the count carried in each row's last column.
            Dim dtAccount As DataTable = ds.Tables("Account")

            '一覧を表示する
            Me.DataGridViewBBList.DataSource = ds.Tables("BookBuilding")

            '一覧の非表示設定
            Me.DataGridViewBBList.Columns(COL_BB_ID).Visible = False
            Me.DataGridViewBBList.Columns(COL_STOP_FLAG).Visible = False
            Me.DataGridViewBBList.Columns(COL_MARKET_DATE).Width = 50
            Me.DataGridViewBBList.Columns(COL_MARKET_DATE).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.DataGridViewBBList.Columns(COL_MARKET_DATE).DefaultCellStyle.Format = "M/d"
            Me.DataGridViewBBList.Columns(COL_MARKET_NAME).Width = 50
            Me.DataGridViewBBList.Columns(COL_MARKET_NAME).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.DataGridViewBBList.Columns(COL_STOCK_NAME).Width = 160
            Me.DataGridViewBBList.Columns(COL_FR_DATE).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.DataGridViewBBList.Columns(COL_PP_PRICE).Width = 120
            Me.DataGridViewBBList.Columns(COL_PP_PRICE).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.DataGridViewBBList.Columns(COL_OFFER_PRICE).Width = 70
            Me.DataGridViewBBList.Columns(COL_OFFER_PRICE).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.DataGridViewBBList.Columns(COL_FORECAST_RANK).Width = 50
            Me.DataGridViewBBList.Columns(COL_FORECAST_RANK).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.DataGridViewBBList.Columns(COL_OPENING_PRIC).Width = 70
            Me.DataGridViewBBList.Columns(COL_OPENING_PRIC).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.DataGridViewBBList.Columns(COL_BBFR_DATE).Visible = False
            Me.DataGridViewBBList.Columns(COL_BBTO_DATE).Visible = False
            Me.DataGridViewBBList.Columns(COL_PETO_DATE).Visible = False
            For i As Integer = 0 To dtAccount.Rows.Count - 1    '口座名
                ' The stance columns start at 13 and stay hidden. CellFormatting and EntryChange
                ' still read and write them.
                Me.DataGridViewBBList.Columns(13 + i).Visible = False
            Next
            For i As Integer = 0 To dtAccount.Rows.Count - 1    '申込み日時
                ' Timestamp columns begin right after the N stance columns, at COL_FIXING_INDEX +
                ' N + 1.
                Me.DataGridViewBBList.Columns(COL_FIXING_INDEX + dtAccount.Rows.Count + 1 + i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next
            Me.DataGridViewBBList.Columns(Me.DataGridViewBBList.ColumnCount - 1).Visible = False   '口座総数

            If _FirstSelect = True Then
                '一行目を選択
                If Me.DataGridViewBBList.RowCount > 0 Then
                    Me.DataGridViewBBList.Rows(0).Selected = True
                End If
            Else
                ' Example: index 5 before the reload with only 4 rows after it selects the last
                ' row, index 3. Index -1, meaning nothing was selected before, selects no row
                ' here.
                If _index < 0 Then
                ElseIf _index = 0 Then
                    If Me.DataGridViewBBList.RowCount > 0 Then
                        Me.DataGridViewBBList.Rows(0).Selected = True
                    End If
                Else
                    If _index <= Me.DataGridViewBBList.RowCount - 1 Then
                        Me.DataGridViewBBList.Rows(_index).Selected = True
                    Else
                        Me.DataGridViewBBList.Rows(Me.DataGridViewBBList.RowCount - 1).Selected = True
                    End If
                End If

            End If

            ' The detail panel is rebuilt for the new selection even if no selection event fired
            ' during the reload.
            DataGridViewBBList_RowEnter(Nothing, Nothing)

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure, so the refresh menu is enabled again and the
            ' progress panel hidden.
            Me.ProgressPanelGetNetData.Visible = False
            Me.ToolStripMenuItemRefresh.Enabled = True
        End Try

        ' The function returns True only on success; failures surface as exceptions. Callers that
        ' await it, such as the file handlers, catch those failures in their own Try blocks.
        Return True

    End Function

End Class
