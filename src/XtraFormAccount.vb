' Lets the user maintain the account list shown in a DevExpress list box, bound to the
' "AccountStockbroker" table that ControlApp returns. The add, edit, delete, move-up and move-down
' handlers each write one change through a short-lived ControlApp, set OrderDirtyFlag and then
' call AccountListRefresh. That call reloads the whole list and takes a keyword that says which
' row to select afterwards. Result lets the caller read the flag once the form closes.
Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors
Public Class XtraFormAccount

#Region "プロパティ"

    ''' <summary>
    ''' Set to True after any add, edit, delete or swap that runs to completion, and never reset in
    ''' this class, so Result reports whether anything changed while the form was open.
    ''' </summary>
    Private OrderDirtyFlag As Boolean = False
    Public ReadOnly Property Result() As Boolean
        Get
            Return OrderDirtyFlag
        End Get
    End Property

#End Region

#Region "イベント"

    ''' <summary>
    ''' フォーム起動
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub XtraFormAccount_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call AccountListRefresh("top")

    End Sub

    ''' <summary>
    ''' リスト更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AccountListRefresh(_SelectList As String)

        Dim cA As New ControlApp
        Dim DS As New DataSet
        ' Read before the data source is replaced, so the "selected" keywords work from the row
        ' that was selected before the reload.
        Dim Num As Integer = ListBoxControlAccount.SelectedIndex
        Try
            DS = cA.GetAccountStockbrokerList()
        Catch ex As Exception
            ' If loading fails, DS stays the empty DataSet created above, so the lookup by table
            ' name below finds no table and the list is bound to nothing.
            MessageBox.Show(String.Format(CommonMassage.UpdateError, ex.Message, ex.StackTrace), My.Application.Info.ProductName, MessageBoxButtons.OK)
        Finally
            cA.Dispose()
            cA = Nothing
        End Try

        ' The members are set before DataSource so the new binding uses them, and SelectedValue
        ' then yields AccountID.
        ListBoxControlAccount.DisplayMember = "ListText"
        ListBoxControlAccount.ValueMember = "AccountID"
        ListBoxControlAccount.DataSource = DS.Tables("AccountStockbroker")

        ' 次品目選択
        Select Case _SelectList
            Case "top"
                ' Listの一番上を選択
                ListBoxControlAccount.SelectedIndex = 0
            Case "bottom"
                ' Listの最後を選択
                ListBoxControlAccount.SelectedIndex = ListBoxControlAccount.ItemCount - 1
            Case "selected"
                ' This branch handles a delete of the last row. For example, with 5 rows and Num =
                ' 4, a delete leaves ItemCount = 4. Since 4 > 3, the previous row at index 3 is
                ' selected. Num = 0 only reaches here when the list is now empty.
                If (Num > ListBoxControlAccount.ItemCount - 1) Then
                    If Num = 0 Then
                        ' Listの一番上を選択
                        ListBoxControlAccount.SelectedIndex = 0
                    Else
                        ' 前の項目を選択
                        ListBoxControlAccount.SelectedIndex = Num - 1
                    End If
                Else
                    ' After an edit, or a delete in the middle, the same index is kept, so the row
                    ' that slid up into that position becomes selected.
                    ListBoxControlAccount.SelectedIndex = Num
                End If
            Case "selected+1"
                ' 選択+1
                ListBoxControlAccount.SelectedIndex = Num + 1
            Case "selected-1"
                ' 選択-1
                ListBoxControlAccount.SelectedIndex = Num - 1
            ' Any other keyword clears the selection.
            Case Else
                ' 選択解除
                ListBoxControlAccount.SelectedIndex = -1
        End Select

    End Sub

    ''' <summary>
    ''' 追加
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SimpleButtonAdd_Click(sender As Object, e As EventArgs) Handles SimpleButtonAdd.Click

        Dim frm As New XtraFormAccountEdit()
        ' Blank values and a False flag open the editor as a new, hidden-by-default account.
        frm.AcccountId = String.Empty
        frm.AcccountName = String.Empty
        frm.StockbrokerCode = String.Empty
        frm.ShowFlag = False

        frm.ShowDialog()

        If frm.Result = False Then
            frm.Dispose()
            Exit Sub
        End If

        Dim DT As New DataSetApp.DataTableAccountDataTable
        Dim DR As DataSetApp.DataTableAccountRow = DT.NewRow()
        ' AccountID and ViewOrder are blank here, but the same SetAccount call is used as in the
        ' edit path, which passes the existing ID.
        DR.AccountID = String.Empty
        DR.AccountName = frm.AcccountName
        DR.StockbrokerCode = frm.StockbrokerCode
        DR.ViewOrder = String.Empty
        ' The Boolean flag is stored as the text "1" or "0" in ViewFlag.
        If frm.ShowFlag = True Then
            DR.ViewFlag = "1"
        Else
            DR.ViewFlag = "0"
        End If
        DR.Comment = String.Empty

        Dim cA As New ControlApp()
        cA.SetAccount(DR)
        cA.Dispose()
        OrderDirtyFlag = True

        Call AccountListRefresh("bottom")

        frm.Dispose()

    End Sub

    ''' <summary>
    ''' 編集
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SimpleButtonEdit_Click(sender As Object, e As EventArgs) Handles SimpleButtonEdit.Click, ListBoxControlAccount.DoubleClick

        ' Double-clicking the list also comes here, so a click on empty space with no selection
        ' must do nothing.
        If ListBoxControlAccount.SelectedIndex = -1 Then
            Exit Sub
        End If

        Dim frm As New XtraFormAccountEdit()

        Dim DR As DataSetApp.DataTableAccountStockbrokerRow = CType(ListBoxControlAccount.SelectedItem, DataRowView).Row
        frm.AcccountId = DR.AccountID
        frm.AcccountName = DR.AccountName
        frm.StockbrokerCode = DR.StockbrokerCode
        ' The stored ViewFlag text is handed to ShowFlag, and the result is mapped back to "1"/"0"
        ' below.
        frm.ShowFlag = DR.ViewFlag

        frm.ShowDialog()

        If frm.Result = False Then
            frm.Dispose()
            Exit Sub
        End If

        Dim DT As New DataSetApp.DataTableAccountDataTable
        Dim DR2 As DataSetApp.DataTableAccountRow = DT.NewRow()
        ' The existing AccountID is carried over, unlike the blank ID that the add path sends.
        DR2.AccountID = DR.AccountID
        DR2.AccountName = frm.AcccountName
        DR2.StockbrokerCode = frm.StockbrokerCode
        DR2.ViewOrder = String.Empty
        If frm.ShowFlag = True Then
            DR2.ViewFlag = "1"
        Else
            DR2.ViewFlag = "0"
        End If
        DR2.Comment = String.Empty

        Dim cA As New ControlApp()
        cA.SetAccount(DR2)
        cA.Dispose()
        OrderDirtyFlag = True

        Call AccountListRefresh("selected")

        frm.Dispose()

    End Sub

    ''' <summary>
    ''' 削除
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SimpleButtonDel_Click(sender As Object, e As EventArgs) Handles SimpleButtonDel.Click

        If ListBoxControlAccount.SelectedIndex = -1 Then
            Exit Sub
        End If

        ' Button2 (Cancel) is the default, so pressing Enter does not delete.
        If XtraMessageBox.Show(String.Format(CommonMassage.QuestionDelete, "口座"), My.Application.Info.ProductName, MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim cA As New ControlApp
        ' SelectedValue is the AccountID because of the ValueMember set during refresh.
        cA.DelAccount(ListBoxControlAccount.SelectedValue)

        OrderDirtyFlag = True
        ' "selected" moves the selection up one row when the deleted row was the last one.
        Call AccountListRefresh("selected")

        cA.Dispose()

    End Sub

    Private Sub SimpleButtonUp_Click(sender As Object, e As EventArgs) Handles SimpleButtonUp.Click

        If ListBoxControlAccount.SelectedIndex = -1 Then
            Exit Sub
        End If

        ' The first row cannot move up.
        If ListBoxControlAccount.SelectedIndex = 0 Then
            Exit Sub
        End If

        If ListBoxControlAccount.ItemCount < 2 Then
            ' 項目数が１なら抜ける
            Exit Sub
        End If

        '銘柄リスト
        Dim DT As DataSetApp.DataTableAccountStockbrokerDataTable = ListBoxControlAccount.DataSource
        Dim FromIndex As Integer = ListBoxControlAccount.SelectedIndex
        ' Rows are read by list index, which relies on the list showing the table rows in their
        ' stored order.
        Dim DR1 As DataSetApp.DataTableAccountStockbrokerRow = DT.Rows(FromIndex)
        Dim DR2 As DataSetApp.DataTableAccountStockbrokerRow = DT.Rows(FromIndex - 1)

        Dim cA As New ControlApp
        ' The two neighbouring accounts swap view order. "selected-1" then follows the moved
        ' account, for example from index 3 to 2.
        cA.SetAccountViewOrderSwap(DR1.AccountID, DR2.AccountID)
        cA.Dispose()
        OrderDirtyFlag = True
        Call AccountListRefresh("selected-1")

    End Sub

    Private Sub SimpleButtonDown_Click(sender As Object, e As EventArgs) Handles SimpleButtonDown.Click

        If ListBoxControlAccount.SelectedIndex = -1 Then
            Exit Sub
        End If

        ' The last row cannot move down.
        If ListBoxControlAccount.SelectedIndex = ListBoxControlAccount.ItemCount - 1 Then
            Exit Sub
        End If

        If ListBoxControlAccount.ItemCount < 2 Then
            ' 項目数が１なら抜ける
            Exit Sub
        End If

        '銘柄リスト
        Dim DT As DataSetApp.DataTableAccountStockbrokerDataTable = ListBoxControlAccount.DataSource
        Dim FromIndex As Integer = ListBoxControlAccount.SelectedIndex
        Dim DR1 As DataSetApp.DataTableAccountStockbrokerRow = DT.Rows(FromIndex)
        Dim DR2 As DataSetApp.DataTableAccountStockbrokerRow = DT.Rows(FromIndex + 1)

        Dim cA As New ControlApp
        ' This mirrors the move-up path: after the swap, "selected+1" keeps the moved account
        ' selected, for example from index 2 to 3.
        cA.SetAccountViewOrderSwap(DR1.AccountID, DR2.AccountID)
        cA.Dispose()
        OrderDirtyFlag = True
        Call AccountListRefresh("selected+1")

    End Sub

#End Region

End Class
