' Lists archived book-building entries in a grid and lets the user return an entry to active use
' or delete it, both through ControlApp.SetBookBuildingArchive keyed by the hidden id column. Each
' action marks the form dirty, reloads the whole list through BookBuildingRefresh and then
' reselects a nearby row by index. BookBuildingRefresh rebinds the grid and reapplies the column
' layout, while the CellFormatting handler turns raw per-account codes into labels and caution
' colors. The account count stored in the grid's last column ties the two together, since both use
' it to locate the per-account column blocks.
Option Explicit On

Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

Public Class XtraFormArchive

    '変更検出用フラグ
    Private OrderDirtyFlag As Boolean = False

    ''' <summary>
    ''' True once a return or delete has been sent; nothing resets it, so a caller can read it after
    ''' the form closes to decide whether to reload its own data.
    ''' </summary>
    Public ReadOnly Property Result As Boolean
        Get
            Return OrderDirtyFlag
        End Get
    End Property
    Private Sub XtraFormArchive_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Call discards the returned Task, so Load finishes before the fetch does and the grid
        ' fills when the awaited data arrives.
        Call BookBuildingRefresh()
    End Sub

    Private Async Sub ToolStripMenuItemReturn_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemReturn.Click
        ' Nothing to act on without a selected row; SelectedRows(0) below relies on this guard.
        If DataGridViewBBList.RowCount = 0 Or DataGridViewBBList.SelectedRows.Count = 0 Then Exit Sub

        ' The index is captured before the refresh replaces the rows.
        Dim nRow As Integer = DataGridViewBBList.SelectedRows(0).Index

        Dim objControl As New ControlApp
        ' The hidden id column identifies the entry to restore.
        objControl.SetBookBuildingArchive(DataGridViewBBList.SelectedRows(0).Cells(COL_BB_ID).Value, "Active")

        OrderDirtyFlag = True

        Dim setRow As Integer

        ' Example: with 5 rows and the last (index 4) selected, setRow is 3, which is the last
        ' index if the entry leaves the refreshed list of 4; a middle index is kept so the
        ' following row moves into that position.
        If nRow = 0 Then
            setRow = 0
        ElseIf nRow = DataGridViewBBList.Rows.Count - 1 Then
            setRow = DataGridViewBBList.Rows.Count - 2
        Else
            setRow = nRow
        End If
        ' The row is chosen from the old list and selected once the new list is bound; an emptied
        ' list selects nothing.
        Await BookBuildingRefresh()
        If setRow < DataGridViewBBList.Rows.Count Then DataGridViewBBList.Rows(setRow).Selected = True

    End Sub

    Private Async Sub ToolStripMenuItemDelete_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemDelete.Click
        ' Same guard as the return handler.
        If DataGridViewBBList.RowCount = 0 Or DataGridViewBBList.SelectedRows.Count = 0 Then Exit Sub

        'メンテナンス
        Dim msgResult As DialogResult = XtraMessageBox.Show(CommonMassage.QuestionDeleteReary,
                                                            My.Application.Info.ProductName,
                                                            MessageBoxButtons.OKCancel,
                                                            MessageBoxIcon.Warning,
                                                            MessageBoxDefaultButton.Button2)

        'ダイアログでキャンセルが選択された場合はそのまま終了
        If msgResult = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' The row position is read after the confirmation dialog, as in the return handler.
        Dim nRow As Integer = DataGridViewBBList.SelectedRows(0).Index

        Dim objControl As New ControlApp
        ' Same call as the restore, with "Delete" as the status.
        objControl.SetBookBuildingArchive(DataGridViewBBList.SelectedRows(0).Cells(COL_BB_ID).Value, "Delete")

        OrderDirtyFlag = True

        Dim setRow As Integer

        ' Same reselection rule as in the return handler.
        If nRow = 0 Then
            setRow = 0
        ElseIf nRow = DataGridViewBBList.Rows.Count - 1 Then
            setRow = DataGridViewBBList.Rows.Count - 2
        Else
            setRow = nRow
        End If
        ' The row is chosen from the old list and selected once the new list is bound; an emptied
        ' list selects nothing.
        Await BookBuildingRefresh()
        If setRow < DataGridViewBBList.Rows.Count Then DataGridViewBBList.Rows(setRow).Selected = True

    End Sub

    Private Sub DataGridViewBBList_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridViewBBList.CellFormatting
        ' The hidden stop flag greys out every cell of a row whose flag reads "1"; later steps may
        ' still override the color for particular columns.
        If DataGridViewBBList(COL_STOP_FLAG, e.RowIndex).Value.ToString = "1" Then
            e.CellStyle.ForeColor = Color.Silver
        Else
            e.CellStyle.ForeColor = Color.Black
        End If
        ' The rank color overrides the row color, even on stopped rows, and FormattingApplied
        ' stops the grid from formatting the value further.
        If e.ColumnIndex = COL_FORECAST_RANK Then
            e.CellStyle.ForeColor = GetRankForeColor(e.Value.ToString)
            e.FormattingApplied = True
        End If

        ' The last, hidden column holds the per-row account count N as text, converted implicitly
        ' to Integer; N is the offset between raw code columns and their display columns.
        Dim nAccountCount As Integer = DataGridViewBBList(DataGridViewBBList.ColumnCount - 1, e.RowIndex).Value.ToString
        ' Display columns run from COL_FIXING_INDEX + N + 1 up to the column before the count
        ' column. For example, with N = 3, column COL_FIXING_INDEX + 4 reads its raw code from
        ' COL_FIXING_INDEX + 1.
        If e.ColumnIndex > COL_FIXING_INDEX + nAccountCount And e.ColumnIndex < DataGridViewBBList.ColumnCount - 1 Then
            ' The inner check repeats the range and adds a non-empty test, so blank cells keep
            ' their value but still get the caution color below.
            If e.ColumnIndex >= COL_FIXING_INDEX + nAccountCount + 1 And e.ColumnIndex < DataGridViewBBList.ColumnCount - 1 And Not e.Value.ToString = "" Then
                ' The label comes from the raw code N columns to the left, together with the hidden
                ' BB period columns.
                e.Value = GetStanceName(DataGridViewBBList(e.ColumnIndex - nAccountCount, e.RowIndex).Value.ToString, DataGridViewBBList(COL_BBFR_DATE, e.RowIndex).Value, DataGridViewBBList(COL_BBTO_DATE, e.RowIndex).Value)
            End If
            ' The caution level uses both hidden end dates. Levels "1" to "3" get stronger
            ' colors, and anything else is black. SelectionForeColor is set too, so the color
            ' stays visible on the selected full row.
            Select Case IsCautionStance(DataGridViewBBList(e.ColumnIndex - nAccountCount, e.RowIndex).Value.ToString, DataGridViewBBList(COL_BBTO_DATE, e.RowIndex).Value, DataGridViewBBList(COL_PETO_DATE, e.RowIndex).Value)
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
                    e.CellStyle.ForeColor = Color.Black
                    e.CellStyle.SelectionForeColor = Color.Black
            End Select
            ' Marks the value as formatted so the grid does not reformat the replaced label.
            e.FormattingApplied = True
        End If
    End Sub

    ''' <summary>
    ''' Fetches the book-building data and binds its BookBuilding table; the Account table only
    ''' supplies the account count N that sizes the column blocks.
    ''' </summary>
    Private Async Function BookBuildingRefresh() As Task

        Dim dsBookBuilding As DataSet = Await CommonModule.GetBookBuildingNetData(False, False)
        Dim dtAccount As DataTable = dsBookBuilding.Tables("Account")

        ' The layout follows the bind because the grid's columns come from the bound table, so
        ' every refresh reapplies it.
        DataGridViewBBList.DataSource = dsBookBuilding.Tables("BookBuilding")
        DataGridViewBBList.Columns(COL_BB_ID).Visible = False
        DataGridViewBBList.Columns(COL_STOP_FLAG).Visible = False
        DataGridViewBBList.Columns(COL_MARKET_DATE).Width = 80
        DataGridViewBBList.Columns(COL_MARKET_DATE).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewBBList.Columns(COL_MARKET_NAME).Width = 50
        DataGridViewBBList.Columns(COL_MARKET_NAME).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewBBList.Columns(COL_STOCK_NAME).Width = 160
        DataGridViewBBList.Columns(COL_FR_DATE).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewBBList.Columns(COL_PP_PRICE).Width = 120
        DataGridViewBBList.Columns(COL_PP_PRICE).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewBBList.Columns(COL_OFFER_PRICE).Width = 70
        DataGridViewBBList.Columns(COL_OFFER_PRICE).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewBBList.Columns(COL_FORECAST_RANK).Width = 50
        DataGridViewBBList.Columns(COL_FORECAST_RANK).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewBBList.Columns(COL_OPENING_PRIC).Width = 70
        DataGridViewBBList.Columns(COL_OPENING_PRIC).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewBBList.Columns(COL_BBFR_DATE).Visible = False
        DataGridViewBBList.Columns(COL_BBTO_DATE).Visible = False
        DataGridViewBBList.Columns(COL_PETO_DATE).Visible = False
        ' Hides the N raw code columns starting at column 13; CellFormatting reads them through
        ' the N-column offset.
        For iCol As Integer = 0 To dtAccount.Rows.Count - 1
            DataGridViewBBList.Columns(13 + iCol).Visible = False
        Next
        ' Centers the same N display columns that CellFormatting relabels.
        For iCol As Integer = 0 To dtAccount.Rows.Count - 1
            DataGridViewBBList.Columns(COL_FIXING_INDEX + dtAccount.Rows.Count + 1 + iCol).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        ' Hides the count column that CellFormatting reads.
        DataGridViewBBList.Columns(DataGridViewBBList.ColumnCount - 1).Visible = False

    End Function

End Class
