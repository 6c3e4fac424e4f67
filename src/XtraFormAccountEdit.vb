''' <summary>
''' Edits one account's name, stockbroker and visibility in a dialog that the caller fills through
''' the properties before showing it and reads back afterwards. On load, the stockbroker list comes
''' from ControlApp into a lookup, and the controls are seeded from the fields. OK rejects a blank
''' or duplicate name, then writes the control values back into the same fields and sets Result to
''' True. Cancel, a failed list load, or closing the window any other way leaves Result False. The
''' check box always holds the inverse of ShowFlag, both when it is seeded and when it is read back.
''' </summary>
Public Class XtraFormAccountEdit
    ''' <summary>
    ''' Starts False; only a successful OK click sets it True.
    ''' </summary>
    Private _ResultStatus As Boolean = False
    Private _AcccountId As String
    Private _AcccountName As String
    Private _StockbrokerCode As String
    Private _ShowFlag As Boolean

    ''' <summary>
    ''' 口座名称
    ''' </summary>
    Public Property AcccountName() As String
        Get
            Return _AcccountName
        End Get
        Set(ByVal value As String)
            _AcccountName = value
        End Set
    End Property
    ''' <summary>
    ''' 口座Id
    ''' </summary>
    Public Property AcccountId() As String
        Get
            Return _AcccountId
        End Get
        Set(ByVal value As String)
            _AcccountId = value
        End Set
    End Property
    ''' <summary>
    ''' 証券会社コード
    ''' </summary>
    Public Property StockbrokerCode() As String
        Get
            Return _StockbrokerCode
        End Get
        Set(ByVal value As String)
            _StockbrokerCode = value
        End Set
    End Property
    ''' <summary>
    ''' 表示
    ''' </summary>
    Public Property ShowFlag() As Boolean
        Get
            Return _ShowFlag
        End Get
        Set(ByVal value As Boolean)
            _ShowFlag = value
        End Set
    End Property

    ''' <summary>
    ''' 取得処理
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
        Get
            Return _ResultStatus
        End Get
    End Property

    Private Sub XtraFormAccountEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim da As ControlApp = New ControlApp
        Dim ds As DataSet = New DataSet
        Try
            ds = da.GetStockbrokerList
        Catch ex As Exception
            MessageBox.Show(String.Format(CommonMassage.UpdateError, ex.Message, ex.StackTrace), My.Application.Info.ProductName, MessageBoxButtons.OK)
            ' Without the broker list the form cannot be filled, so it closes with Result False.
            Me.Close()
            Exit Sub
        Finally
            da.Dispose()
            da = Nothing
        End Try

        Me.LookUpEditStockbroker.Properties.DisplayMember = "StockbrokerName"
        Me.LookUpEditStockbroker.Properties.ValueMember = "StockbrokerCode"
        Me.LookUpEditStockbroker.Properties.DataSource = ds.Tables("Stockbroker")
        Me.LookUpEditStockbroker.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        ' PopulateColumns builds the lookup columns from the Stockbroker table, so the Columns
        ' lookups below only work after this call and only if the table has those column names.
        Me.LookUpEditStockbroker.Properties.PopulateColumns()
        Me.LookUpEditStockbroker.Properties.ShowHeader = False
        Me.LookUpEditStockbroker.Properties.Columns("StockbrokerCode").Visible = False
        Me.LookUpEditStockbroker.Properties.Columns("NetLinkFlag").Visible = False
        Me.LookUpEditStockbroker.Properties.Columns("Comment").Visible = False
        Me.LookUpEditStockbroker.Properties.Columns("LotteryAllocation").Visible = False
        Me.LookUpEditStockbroker.Properties.Columns("LotteryAllocationDF").Visible = False

        ' An empty broker code means a new account: the name is blank, the broker defaults to
        ' OTHER_STOCKBROKER_CODE and the box is unchecked. A code of Nothing does not equal
        ' String.Empty, so it takes the Else branch.
        If String.Empty.Equals(Me._StockbrokerCode) Then
            Me.TextEditAccountName.Text = String.Empty
            Me.LookUpEditStockbroker.EditValue = OTHER_STOCKBROKER_CODE
            Me.CheckEditShowFlag.EditValue = False
        Else
            Me.TextEditAccountName.Text = Me._AcccountName
            Me.LookUpEditStockbroker.EditValue = Me._StockbrokerCode
            ' The box is checked when ShowFlag is False, so ShowFlag True shows an unchecked box.
            If Me._ShowFlag Then
                Me.CheckEditShowFlag.EditValue = False
            Else
                Me.CheckEditShowFlag.EditValue = True
            End If
        End If
    End Sub

    Private Sub SimpleButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOK.Click
        ' Trimming means a name of only spaces counts as empty.
        If String.Equals(Me.TextEditAccountName.Text.Trim(), String.Empty) Then
            MessageBox.Show(String.Format(CommonMassage.RequiredEntryError, "口座名称"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim da As ControlApp = New ControlApp
        ' The trimmed name is checked together with the current account id; ControlApp is disposed
        ' on both the duplicate and the non-duplicate path.
        If da.IsAccountNameDuplicate(Me.TextEditAccountName.Text.Trim(), Me._AcccountId) Then
            MessageBox.Show(String.Format(CommonMassage.DuplicateError, "口座名称"), My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            da.Dispose()
            Return
        Else
            da.Dispose()
        End If
        ' The fields change only after both checks pass, so a rejected OK leaves the caller's
        ' values as they were.
        Me._AcccountName = Me.TextEditAccountName.Text.Trim()
        Me._StockbrokerCode = CStr(Me.LookUpEditStockbroker.EditValue)
        ' This reverses the mapping from load: a checked box stores ShowFlag False, and an
        ' unchecked box stores True.
        If CBool(Me.CheckEditShowFlag.EditValue) Then
            Me._ShowFlag = False
        Else
            Me._ShowFlag = True
        End If
        Me._ResultStatus = True
        Me.Close()
    End Sub

    Private Sub SimpleButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCancel.Click
        ' This resets Result even if an earlier step had changed it, so Cancel always reports
        ' False.
        _ResultStatus = False
        Me.Close()
    End Sub
End Class
