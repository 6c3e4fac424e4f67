' Starts the application with visual styles and the "DevExpress Dark Style" skin, then allows only
' one running instance through a named ProcessMutex. The main form runs only when the mutex is
' free at once. The mutex is held until the form's message loop ends, so a second launch meanwhile
' only shows a message.
Namespace CsWinFormsBlackApp
Friend NotInheritable Class Program
    Private Sub New()
    End Sub

    ''' <summary>
    '''  The main entry point for the application.
    ''' </summary>
    <STAThread>
    Public Shared Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        DevExpress.Skins.SkinManager.EnableFormSkins()
        DevExpress.LookAndFeel.UserLookAndFeel.[Default].SetSkinStyle("DevExpress Dark Style")
        Dim myCommon As New CommonClass
        Dim mut As ProcessMutex
        ' Every launch builds this mutex from the same CommonClass.ApricationName, which is what
        ' lets a later launch detect an earlier one.
        mut = New ProcessMutex(False, CommonClass.ApricationName)

        '２重起動のチェック
        If mut.WaitOne(0, False) = False Then
            MessageBox.Show("既に起動しています。")
        Else
            ' Runs before VersionUpData and before the main form is created.
            myCommon.SetDatabaseFile()  '2018 2/5追加
            Dim mt As New ControlApp

            mt.VersionUpData()

            Dim mainForm As New XtraFormMain()
            ' Blocks until the main form closes.
            Application.Run(mainForm)
            mainForm.Dispose()

            '多重起動禁止解除
            mut.ReleaseMutex()
            myCommon = Nothing
        End If

    End Sub

End Class
End Namespace
