''' <summary>
''' Shows each stockbroker with its allocation in a list and lets the user change allocations.
''' Double-clicking an entry, or pressing Edit with one selected, asks for a percentage from 0 to
''' 100 and stores it as a fraction for the selected broker's code. The default button applies the
''' default allocation to the selected broker instead. After every attempted write the list is
''' reloaded from the data layer and the previous position is reselected. Any successful write sets
''' the flag exposed by Result, and nothing resets it.
''' </summary>
Public Class XtraFormStockbrokerEdit
  ''' <summary>結果フラグを宣言 True=正常処理 False=処理中/失敗</summary>
  Private _ResultStatus As Boolean = False

  ''' <summary>結果フラグを返す Get</summary>
  ''' <returns>結果フラグ</returns>
  Public ReadOnly Property Result() As Boolean
    Get
      Return _ResultStatus
    End Get
  End Property
  ''' <summary>標準のコンストラクタ</summary>
  Public Sub New()

    ' この呼び出しはデザイナーで必要です。
    InitializeComponent()

    ' InitializeComponent() 呼び出しの後で初期化を追加します。

  End Sub

  Private Sub XtraFormStockbrokerEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ''画面表示
    StockbrokerListRefrash(0)
  End Sub

  ''' <summary>
  ''' Clears the list, fetches a fresh dataset and rebinds it. The selection is restored by
  ''' position, not by broker code, so the load event passes 0 to select the first row.
  ''' </summary>
  Private Sub StockbrokerListRefrash(ByVal _selectIndex As Integer)

    Dim appControl As New ControlApp
    Dim ds As New DataSet

    ListBoxControlStockbrokerList.Items.Clear()

    Try
      Try
        ' If the fetch fails, the error is shown and ds stays the empty DataSet created above.
        ds = appControl.GetStockbrokerAllocationList()
      Catch ex As Exception
        MessageBox.Show(String.Format(CommonMassage.UpdateError, ex.Message, ex.StackTrace),
                 My.Application.Info.ProductName, MessageBoxButtons.OK)
      End Try
    Finally
      appControl.Dispose()
      appControl = Nothing
    End Try
    ' The list shows the StockbrokerNameAllocation column, while SelectedValue returns the
    ' StockbrokerCode that the update calls receive.
    ListBoxControlStockbrokerList.DisplayMember = "StockbrokerNameAllocation"
    ListBoxControlStockbrokerList.ValueMember = "StockbrokerCode"
    ListBoxControlStockbrokerList.DataSource = ds.Tables("StockbrokerAllocation")
    ListBoxControlStockbrokerList.SelectedIndex = _selectIndex
  End Sub

  Private Sub SimpleButtonDefaultSet_Click(sender As Object, e As EventArgs) Handles SimpleButtonDefaultSet.Click

    ' The index is captured before the update because the refresh below rebinds the list.
    Dim LastSelectedIndex As Integer = ListBoxControlStockbrokerList.SelectedIndex
    Dim appControl As New ControlApp
    Try
      Try
        appControl.SetDefaultLotteryAllocation(ListBoxControlStockbrokerList.SelectedValue)
        _ResultStatus = True
      Catch ex As Exception
        MessageBox.Show(String.Format(CommonMassage.UpdateError, ex.Message, ex.StackTrace),
                My.Application.Info.ProductName, MessageBoxButtons.OK)
      End Try
    Finally
      appControl.Dispose()
    End Try
    ' The list is reloaded whether or not the update succeeded.
    StockbrokerListRefrash(LastSelectedIndex)

  End Sub

  Private Sub ListBoxControlStockbrokerList_DoubleClick(sender As Object, e As EventArgs) Handles ListBoxControlStockbrokerList.DoubleClick

    Dim LastSelectedIndex As Integer = ListBoxControlStockbrokerList.SelectedIndex
    Dim InputValue As String = InputBox(CommonMassage.InputLotteryAllocation,
                                    "抽選配分率設定", String.Empty)
    ' InputBox returns an empty string on cancel, so cancelling or entering nothing ends without a
    ' change.
    If String.Empty.Equals(InputValue) Then Exit Sub

    If Not IsNumeric(InputValue) Then
      MessageBox.Show(String.Format(CommonMassage.NotRegularInput, "抽選配分率"),
                      My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
    Else
      '独自実装(文字の場合)
      Dim value As Decimal
      ' The text is parsed again to get the Decimal value; an unparsable value shows the error and
      ' stops.
      If Decimal.TryParse(InputValue, value) Then
        ' Both bounds are inclusive, so 0 and 100 are accepted and 100.5 is rejected.
        If value > 100 Or value < 0 Then
          MessageBox.Show(String.Format(CommonMassage.NotRegularInput, "抽選配分率"),
                      My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
          Exit Sub
        End If
      Else
        MessageBox.Show(String.Format(CommonMassage.NotRegularInput, "抽選配分率"),
                      My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Exit Sub
      End If

      Dim appControl As New ControlApp
      Try
        Try
          ' The percentage is sent as a fraction: an input of 25 is sent as 0.25.
          appControl.SetLotteryAllocation(ListBoxControlStockbrokerList.SelectedValue, value / 100)
          _ResultStatus = True

        Catch ex As Exception
          MessageBox.Show(String.Format(CommonMassage.UpdateError, ex.Message, ex.StackTrace),
                   My.Application.Info.ProductName, MessageBoxButtons.OK)

        End Try
      Finally
        appControl.Dispose()
      End Try
      StockbrokerListRefrash(LastSelectedIndex)
    End If
  End Sub

  Private Sub SimpleButtonCancel_Click(sender As Object, e As EventArgs) Handles SimpleButtonCancel.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' Reuses the double-click handler; a SelectedIndex of -1 means nothing is selected, so nothing
  ''' happens.
  ''' </summary>
  Private Sub SimpleButtonEdit_Click(sender As Object, e As EventArgs) Handles SimpleButtonEdit.Click
    '処理なし
    If ListBoxControlStockbrokerList.SelectedIndex = -1 Then Exit Sub
    ListBoxControlStockbrokerList_DoubleClick(sender, e)

  End Sub
End Class
