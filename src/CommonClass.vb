''' <summary>
''' Chooses which database file the application opens and publishes its full path and file name
''' through two shared fields. SetDatabaseFile tries the sources in order: a file passed at launch,
''' the file saved in settings, the file in the user's Documents subfolder, and finally a copy of
''' the bundled default database. Because the fields are shared, every caller sees the last result,
''' and they keep their previous values if the copy fails.
''' </summary>
Public Class CommonClass
    ''' <summary>
    ''' Full path of the selected database; stays Nothing until SetDatabaseFile reaches its end.
    ''' </summary>
    Public Shared DatabaseFile As String
    Public Shared DatabaseFileName As String

    ''' <summary>アプリケーション名称</summary>
    Public Shared ReadOnly ApricationName As String = "Telroro IPO Manager"
    ''' <summary>データベースファイル名称(初期値)</summary>
    Public Shared ReadOnly DataBaseDefaultFileName As String = "IPODatabase.sdf"
    ''' <summary>データベースファイル名称</summary>
    Public Shared ReadOnly UserDataBaseFileName As String = "IPODatabase.eimd"
    ''' <summary>データベース(デフォルト)格納フォルダー名称</summary>
    Public Shared ReadOnly DataBaseDefaultPath As String = "WelbeVio"
    ''' <summary>
    ''' 使用するデータベースを設定する
    ''' </summary>
    Public Sub SetDatabaseFile()
        Dim args As String()
        Dim dataFile As String = String.Empty
        ' A ClickOnce launch passes the file as activation data at index 0. A plain launch has the
        ' executable at index 0, so its file argument is at index 1.
        If Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
            ' ClickOnceアプリケーションの場合
            args = AppDomain.CurrentDomain.SetupInformation.ActivationArguments.ActivationData
            If Not IsNothing(args) Then
                If args.Length > 0 Then
                    If IO.File.Exists(args(0)) Then dataFile = args(0)
                End If
            End If

        Else
            ' 通常のアプリケーションの場合
            args = System.Environment.GetCommandLineArgs()
            ' Unlike the ClickOnce path, this argument is taken without checking that the file
            ' exists.
            If args.Length > 1 Then dataFile = args(1)
        End If

        ' 起動時オプションが無い場合
        If dataFile = String.Empty Then
            ' 前回保存したファイル
            dataFile = My.Settings.DataFile
            If dataFile = String.Empty Then
            Else
                If IO.File.Exists(dataFile) Then

                Else
                    ' Clearing the saved path lets the Documents fallback below run after the
                    ' warning.
                    dataFile = String.Empty
                    MessageBox.Show(CommonMassage.NotExistsFile,
                                        My.Application.Info.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        End If
        If dataFile = String.Empty Then
            ' ユーザフォルダー格納
            dataFile = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & DataBaseDefaultPath & "\" & UserDataBaseFileName
            ' If the file is missing, the path is cleared so the copy step below creates it.
            If IO.File.Exists(dataFile) Then

            Else
                dataFile = String.Empty
            End If
        End If

        If dataFile = String.Empty Then
            ' The source is the default .sdf next to the executable; the destination uses the
            ' .eimd name, so the next launch finds it in the step above.
            Dim file As String = IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location) & "\" & DataBaseDefaultFileName
            Dim path As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\" & DataBaseDefaultPath & "\" & UserDataBaseFileName
            Try
                ' コピー
                My.Computer.FileSystem.CopyFile(file, path, FileIO.UIOption.AllDialogs, FileIO.UICancelOption.ThrowException)
            Catch ex As Exception
                ' If the user cancels the copy dialog, an exception is thrown and handled here;
                ' exiting leaves DatabaseFile and DatabaseFileName unchanged.
                MessageBox.Show(String.Format(CommonMassage.UpdateError, ex.Message, ex.StackTrace),
                                                My.Application.Info.ProductName, MessageBoxButtons.OK)
                Exit Sub
            End Try
            dataFile = path
        End If
        DatabaseFile = dataFile
        ' For example, a path ending in WelbeVio\IPODatabase.eimd gives "IPODatabase.eimd".
        DatabaseFileName = IO.Path.GetFileName(dataFile)
    End Sub

End Class
