''' <summary>
''' Edits one book-building record in a dialog. On load it fills a checked list of stockbrokers and,
''' when BBId is not the empty string, fills the fields from that record and checks the brokers
''' allotted to it. OK validates the entries in a fixed order, builds a BookBuildingRow plus the
''' checked broker codes, and hands both to ControlApp.SetBookBuilding. Result turns True only when
''' that call returns without an exception; cancel, a load failure or a failed save leave it False.
''' The caller must set BBId before the form loads and can read Result after it closes.
''' </summary>
Public Class XtraFormBB
    ''' <summary>
    ''' Starts False and is set True in one place only, after a successful save.
    ''' </summary>
    Dim _ResultStatus As Boolean = False
    ''' <summary>
    ''' The empty string selects create mode. The same value is read at load and written as BBID of
    ''' the saved row. Nothing is not equal to String.Empty, so an unset value takes the lookup
    ''' branch.
    ''' </summary>
    Dim _BBId As String
    Public ReadOnly Property Result As Boolean
        Get
            Return _ResultStatus
        End Get
    End Property
    Public Property BBId As String
        Get
            Return _BBId
        End Get
        Set(value As String)
            _BBId = value
        End Set
    End Property

    ''' <summary>
    ''' Both datasets are fetched inside one Try before any control is filled. The ControlApp
    ''' instance is disposed in Finally on every path.
    ''' </summary>
    Private Sub XtraFormBB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim control As New ControlApp
        Dim dsStockbroker As New DataSet
        Dim dsBB As New DataSet
        Try
            dsStockbroker = control.GetStockbrokerList
            ' In create mode no record is looked up, and dsBB stays an empty DataSet.
            If String.Empty.Equals(_BBId) Then
            Else
                dsBB = control.GetBookBuilding(_BBId)
            End If

        Catch ex As Exception
            MessageBox.Show(String.Format(CommonMassage.UpdateError, ex.Message, ex.StackTrace), My.Application.Info.ProductName, MessageBoxButtons.OK)
            ' Without the data the form cannot be filled, so it closes with Result False.
            Me.Close()
            Exit Sub
        Finally
            ' Finally also runs after the Exit Sub in the Catch, so the instance is released when
            ' loading fails too.
            control.Dispose()
            control = Nothing
        End Try
        ' ValueMember makes each item's value its StockbrokerCode. The allotment loop below and
        ' the save loop in the OK handler both rely on that value.
        With CheckedListBoxControlStockbroker
            .DisplayMember = "StockbrokerName"
            .ValueMember = "StockbrokerCode"
            .DataSource = dsStockbroker.Tables("Stockbroker")
        End With
        ' Repeats the earlier create-mode test, because dsBB only has tables when the lookup ran.
        If String.Empty.Equals(_BBId) Then
        Else
            Dim dtBB As DataSetApp.BookBuildingDataTable
            Dim drBB As DataSetApp.BookBuildingRow
            dtBB = dsBB.Tables("BookBuilding")
            ' Only the first row is used. The lookup must return at least one row, since this
            ' indexing sits outside the Try.
            drBB = dtBB.Rows(0)
            TextEditStockName.Text = drBB.StockName
            ComboBoxEditMarketName.Text = drBB.MarketName
            TextEditURL.Text = drBB.Business
            ' CDate followed by ToShortDateString drops any time part and formats the date in the
            ' current culture's short pattern.
            DateEditPPDate.Text = CDate(drBB.PPDate).ToShortDateString
            DateEditBBFromDate.Text = CDate(drBB.BBRFDate).ToShortDateString
            DateEditBBToDate.Text = CDate(drBB.BBTODate).ToShortDateString
            DateEditOPDate.Text = CDate(drBB.OPDate).ToShortDateString
            DateEditPEFromDate.Text = CDate(drBB.PEFRDate).ToShortDateString
            DateEditPEToDate.Text = CDate(drBB.PETODate).ToShortDateString
            DateEditMarketDate.Text = CDate(drBB.MarketDate).ToShortDateString
            ' Each numeric column that holds an empty string leaves its text box untouched. Only
            ' non-empty values are copied.
            If String.Empty.Equals(drBB.OfferNumber) Then
            Else
                TextEditOfferNumber.Text = drBB.OfferNumber
            End If
            If String.Empty.Equals(drBB.SaleNumber) Then
            Else
                TextEditSaleNumber.Text = drBB.SaleNumber
            End If
            If String.Empty.Equals(drBB.OANumber) Then
            Else
                TextEditOverAllotmentNumber.Text = drBB.OANumber
            End If
            If String.Empty.Equals(drBB.PPFRPrice) Then
            Else
                TextEditPPFromPrice.Text = drBB.PPFRPrice
            End If
            If String.Empty.Equals(drBB.PPTOPrice) Then
            Else
                TextEditPPToPrice.Text = drBB.PPTOPrice
            End If
            If String.Empty.Equals(drBB.OfferPrice) Then
            Else
                TextEditOfferPrice.Text = drBB.OfferPrice
            End If
            ComboBoxEditUnit.Text = drBB.Unit
            TextEditComment.Text = drBB.Comment
            Dim dtStockbroder As DataSetApp.AllotStockbrokerDataTable
            Dim drStockbroker As DataSetApp.AllotStockbrokerRow
            dtStockbroder = dsBB.Tables("AllotStockbroker")

            ' Compares every allotted row against every list item. Each item whose value equals
            ' the row's StockbrokerCode is checked, and codes with no matching list item are
            ' ignored. Equals compares the boxed values, so the list values and the allotment
            ' codes must be of the same type.
            For i As Integer = 0 To dtStockbroder.Rows.Count - 1
                drStockbroker = dtStockbroder.Rows(i)
                For j As Integer = 0 To CheckedListBoxControlStockbroker.ItemCount - 1
                    If CheckedListBoxControlStockbroker.GetItemValue(j).Equals(drStockbroker.StockbrokerCode) Then
                        CheckedListBoxControlStockbroker.SetItemChecked(j, True)
                    End If
                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' The checks run top to bottom. The first failure focuses its control, shows a message and
    ''' exits without closing, so the user can correct the entry and press OK again.
    ''' </summary>
    Private Sub SimpleButtonOk_Click(sender As Object, e As EventArgs) Handles SimpleButtonOk.Click
        If String.Empty.Equals(TextEditStockName.Text.Trim) Then
            TextEditStockName.Focus()
            MessageBox.Show(String.Format(CommonMassage.RequiredEntryError, "銘柄"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        ' An index of -1 means no list entry is selected.
        If ComboBoxEditMarketName.SelectedIndex = -1 Then
            ComboBoxEditMarketName.Focus()
            MessageBox.Show(String.Format(CommonMassage.RequiredSelectError, "市場"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        If String.Empty.Equals(DateEditPPDate.Text) Then
            DateEditPPDate.Focus()
            MessageBox.Show(String.Format(CommonMassage.RequiredEntryError, "仮条件決定日"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        If String.Empty.Equals(DateEditBBFromDate.Text) Then
            DateEditBBFromDate.Focus()
            MessageBox.Show(String.Format(CommonMassage.RequiredEntryError, "BB期間(自)"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        If String.Empty.Equals(DateEditBBToDate.Text) Then
            DateEditBBToDate.Focus()
            MessageBox.Show(String.Format(CommonMassage.RequiredEntryError, "BB期間(至)"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        ' From after To is rejected, and equal dates pass. For example, a From of the 10th with a
        ' To of the 9th stops here.
        If DateEditBBFromDate.EditValue > DateEditBBToDate.EditValue Then
            DateEditBBFromDate.Focus()
            MessageBox.Show(String.Format(CommonMassage.MagnitudeError, "BB期間"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        If String.Empty.Equals(DateEditOPDate.Text) Then
            DateEditOPDate.Focus()
            MessageBox.Show(String.Format(CommonMassage.RequiredEntryError, "公募価格決定日"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        If String.Empty.Equals(DateEditPEFromDate.Text) Then
            DateEditPEFromDate.Focus()
            MessageBox.Show(String.Format(CommonMassage.RequiredEntryError, "購入申込期間(自)"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        If String.Empty.Equals(DateEditPEToDate.Text) Then
            DateEditPEToDate.Focus()
            MessageBox.Show(String.Format(CommonMassage.RequiredEntryError, "購入申込期間(至)"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        If DateEditPEFromDate.EditValue > DateEditPEToDate.EditValue Then
            DateEditPEFromDate.Focus()
            MessageBox.Show(String.Format(CommonMassage.MagnitudeError, "購入申込期間"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        If String.Empty.Equals(DateEditMarketDate.Text) Then
            DateEditMarketDate.Focus()
            MessageBox.Show(String.Format(CommonMassage.RequiredEntryError, "上場予定日"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        ' Together with the next block, this requires the two price bounds to be both empty or
        ' both filled. For example, From "500" with an empty To fails in the next block. Either
        ' case focuses the From box.
        If String.Empty.Equals(TextEditPPFromPrice.Text.Trim) Then
            If String.Empty.Equals(TextEditPPToPrice.Text.Trim) Then
            Else
                TextEditPPFromPrice.Focus()
                MessageBox.Show(String.Format(CommonMassage.MagnitudeError, "仮条件価格"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
        End If
        If String.Empty.Equals(TextEditPPToPrice.Text.Trim) Then
            If String.Empty.Equals(TextEditPPFromPrice.Text.Trim) Then
            Else
                TextEditPPFromPrice.Focus()
                MessageBox.Show(String.Format(CommonMassage.MagnitudeError, "仮条件価格"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
        End If
        ' The bounds are compared as decimals only when both are filled, and equal bounds pass.
        ' Non-numeric text makes CDec throw here, and no Catch surrounds it.
        If Not String.Empty.Equals(TextEditPPFromPrice.Text.Trim) And Not String.Empty.Equals(TextEditPPToPrice.Text.Trim) Then
            If CDec(TextEditPPFromPrice.Text.Trim) > CDec(TextEditPPToPrice.Text.Trim) Then
                TextEditPPFromPrice.Focus()
                MessageBox.Show(String.Format(CommonMassage.MagnitudeError, "仮条件価格"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
                Exit Sub
            End If
        End If
        If ComboBoxEditUnit.SelectedIndex = -1 Then
            ComboBoxEditUnit.Focus()
            MessageBox.Show(String.Format(CommonMassage.RequiredSelectError, "単元"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If
        'データセット生成
        Dim dt As New DataSetApp.BookBuildingDataTable
        Dim dr As DataSetApp.BookBuildingRow
        ' NewRow gives a row with this table's schema without adding it to the table. The row
        ' travels alone to SetBookBuilding.
        dr = dt.NewRow
        dr.BBID = _BBId
        dr.StockName = TextEditStockName.Text.Trim
        dr.MarketName = ComboBoxEditMarketName.Text.Trim
        dr.Business = TextEditURL.Text.Trim
        ' The dates are stored as the editors' display text, which was already checked to be
        ' non-empty.
        dr.PPDate = DateEditPPDate.Text
        dr.BBRFDate = DateEditBBFromDate.Text
        dr.BBTODate = DateEditBBToDate.Text
        dr.OPDate = DateEditOPDate.Text
        dr.PEFRDate = DateEditPEFromDate.Text
        dr.PETODate = DateEditPEToDate.Text
        dr.MarketDate = DateEditMarketDate.Text
        ' Each optional number becomes String.Empty when blank and is otherwise parsed with CDec.
        ' A non-numeric entry throws before the save Try is reached.
        If String.Empty.Equals(TextEditOfferNumber.Text.Trim) Then
            dr.OfferNumber = String.Empty
        Else
            dr.OfferNumber = CDec(TextEditOfferNumber.Text.Trim)
        End If
        If String.Empty.Equals(TextEditSaleNumber.Text.Trim) Then
            dr.SaleNumber = String.Empty
        Else
            dr.SaleNumber = CDec(TextEditSaleNumber.Text.Trim)
        End If
        If String.Empty.Equals(TextEditOverAllotmentNumber.Text.Trim) Then
            dr.OANumber = String.Empty
        Else
            dr.OANumber = CDec(TextEditOverAllotmentNumber.Text.Trim)
        End If
        If String.Empty.Equals(TextEditPPFromPrice.Text.Trim) Then
            dr.PPFRPrice = String.Empty
        Else
            dr.PPFRPrice = CDec(TextEditPPFromPrice.Text.Trim)
        End If
        If String.Empty.Equals(TextEditPPToPrice.Text.Trim) Then
            dr.PPTOPrice = String.Empty
        Else
            dr.PPTOPrice = CDec(TextEditPPToPrice.Text.Trim)
        End If
        If String.Empty.Equals(TextEditOfferPrice.Text.Trim) Then
            dr.OfferPrice = String.Empty
        Else
            dr.OfferPrice = CDec(TextEditOfferPrice.Text.Trim)
        End If
        dr.Comment = TextEditComment.Text.Trim
        ' These flags and forecast fields get the same fixed values on every save, including edits
        ' of an existing record, whatever that record held before.
        dr.NetLinkFlag = "0"
        dr.BBRev = "0"
        dr.ViewFlag = "0"
        dr.Unit = ComboBoxEditUnit.Text.Trim
        dr.StopFlag = "0"
        dr.ForecastRank = String.Empty
        dr.FCFRPriceRate = String.Empty
        dr.FCTOPriceRate = String.Empty
        dr.BreakingRate = String.Empty
        dr.OpeningPrice = String.Empty
        'ChecklistBoxのチェックされた証券会社コードを配列にセット
        Dim listStockbroker As New ArrayList
        ' Collects, in list order, the StockbrokerCode values of the checked items. This list is
        ' the full allotment passed with the row.
        For i As Integer = 0 To CheckedListBoxControlStockbroker.ItemCount - 1
            If CheckedListBoxControlStockbroker.GetItemChecked(i) Then
                listStockbroker.Add(CheckedListBoxControlStockbroker.GetItemValue(i))
            End If
        Next
        '更新処理

        Dim control As New ControlApp
        Try
            ' If SetBookBuilding throws, the next line is skipped, so Result stays False.
            control.SetBookBuilding(dr, listStockbroker)
            _ResultStatus = True
        Catch ex As Exception
            MessageBox.Show(String.Format(CommonMassage.UpdateError, ex.Message, ex.StackTrace), My.Application.Info.ProductName, MessageBoxButtons.OK)
        Finally
            control.Dispose()
            control = Nothing
        End Try
        ' Closes after both success and failure. On failure the entered data is discarded and only
        ' the error message remains.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leaves without saving and with Result unchanged.
    ''' </summary>
    Private Sub SimpleButtonCancel_Click(sender As Object, e As EventArgs) Handles SimpleButtonCancel.Click
        Me.Close()
    End Sub
End Class
