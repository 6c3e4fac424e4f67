''' <summary>
''' Holds the user-facing message texts as shared read-only strings, so every form shows the same
''' wording. Texts with {0} or {1} are templates that callers fill with String.Format, such as an
''' item name, while the others are shown as they stand.
''' </summary>
Public Class CommonMassage
    Public Shared ReadOnly NotExistsFile As String = "前回使用したファイルが見つかりません。" & vbCrLf & _
        "デフォルトのデータファイルを使用します。"
    ''' <summary>
    ''' SetDatabaseFile fills {0} with the exception message and {1} with its stack trace.
    ''' </summary>
    Public Shared ReadOnly UpdateError As String = "システムエラー" & vbCrLf & _
        "{0}" & vbCrLf & _
        "{1}"
    ''' <summary>
    ''' 入力がない場合のエラーメッセージ
    ''' </summary>
    Public Shared ReadOnly RequiredEntryError As String = _
        "{0}を入力してください。"
    ''' <summary>
    ''' 選択がない場合のエラーメッセージ
    ''' </summary>
    Public Shared ReadOnly RequiredSelectError As String = _
        "{0}を選択してください。"
    ''' <summary>
    ''' 数量関係のエラーメッセージ
    ''' </summary>
    Public Shared ReadOnly MagnitudeError As String = _
        "{0}の大小関係が正しくありません。"
    ''' <summary>
    ''' 削除する場合の確認メッセージ
    ''' </summary>
    Public Shared ReadOnly QuestionDelete As String = _
       "{0}を削除してよろしいですか？"
    ''' <summary>
    ''' Takes the duplicated name as {0} and asks for a different one.
    ''' </summary>
    Public Shared ReadOnly DuplicateError As String =
        "{0}は既に登録しています。" & vbCrLf & "別名で登録してください"
    Public Shared ReadOnly NetError As String = _
       "インターネットから最新の情報を取得できませんでした。" & vbCrLf & _
       "しばらくお待ちいただいてから再度取得してください。"
    Public Shared ReadOnly QuestionDeleteReary As String = _
       "削除してよろしいですか？" & vbCrLf & _
       "一度削除すると戻すことができませんがよろしいですか。"
    Public Shared ReadOnly NotRegularFile As String = _
         "正しいファイルではありません。"
    Public Shared ReadOnly NotRun As String = _
         "{0}ができませんでした。"
    Public Shared ReadOnly NotRegularInput As String = _
         "{0}が正しくありません。"


    ''' <summary>
    ''' Prompt whose bracket states the accepted range for the allocation rate, zero to one hundred
    ''' percent.
    ''' </summary>
    Public Shared ReadOnly InputLotteryAllocation As String = _
        "抽選配分率を入力して下さい [ 0% - 100% ]"

End Class
