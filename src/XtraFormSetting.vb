''' <summary>
''' Dialog that shows the AutoNetDataGet and Assignmentnumber settings in two radio groups. On Load,
''' it copies the stored values into the groups. OK writes the groups back to My.Settings, saves
''' them, and sets Result to True before closing. Cancel leaves the settings untouched and sets
''' Result to False.
''' </summary>
Public Class XtraFormSetting
    Private _ResultStatus As Boolean = False
    ''' <summary>
    ''' 処理結果
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property Result As Boolean
        Get
            Return _ResultStatus
        End Get
    End Property
    Private Sub SimpleButtonOK_Click(sender As Object, e As EventArgs) Handles SimpleButtonOK.Click
        '設定の保存
        My.Settings.AutoNetDataGet = RadioGroupAutoNetDataGet.EditValue
        My.Settings.Assignmentnumber = RadioGroupAssignmentnumber.EditValue
        My.Settings.Save()
        ' The caller reads Result after the dialog closes; closing it any way other than OK leaves
        ' the initial False.
        _ResultStatus = True
        Me.Close()
    End Sub
    Private Sub XtraFormSetting_Load(sender As Object, e As EventArgs) Handles Me.Load
        '設定の読込
        RadioGroupAutoNetDataGet.EditValue = My.Settings.AutoNetDataGet
        RadioGroupAssignmentnumber.EditValue = My.Settings.Assignmentnumber
    End Sub
    Private Sub SimpleButtonCancel_Click(sender As Object, e As EventArgs) Handles SimpleButtonCancel.Click
        _ResultStatus = False
        Me.Close()
    End Sub
End Class
