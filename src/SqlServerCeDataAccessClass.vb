' Wraps one SQL Server Compact connection and an optional transaction, so callers can open a
' database file, run queries and statements, and commit or roll back. OpenConnection builds the
' connection string from the file name and password. Callers must open first, because
' BeginTransaction and the command methods use the connection field without creating it.
' GetDataTable and ExecuteCommand attach the held connection and the current transaction, if any,
' to each command. PasswordCheck opens and closes through the same field, and Dispose releases
' whatever is still held.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe

Public Class SqlServerCeDataAccessClass
    Implements IDisposable
    Private Connection As SqlCeConnection = Nothing
    Private Transaction As SqlCeTransaction = Nothing
    ' 重複する呼び出しを検出するには
    Private disposedValue As Boolean

    Sub New()

    End Sub
    ''' <summary>
    ''' データベースのパスワードの変更
    ''' </summary>
    ''' <param name="DataBaseFileName"></param>
    ''' <param name="OldPassword"></param>
    ''' <param name="NewPassword"></param>
    ''' <remarks></remarks>
    Public Sub PasswordChange(DataBaseFileName As String, OldPassword As String, NewPassword As String)
        ' Compact reads the file with the old-password string and writes it with the new-password
        ' string. An empty password gives a string with no Password part, so a database can gain
        ' or lose its password this way.
        Dim str1 As String
        Dim str2 As String
        If OldPassword = String.Empty Then
            str1 = "Data Source = " + DataBaseFileName
        Else
            str1 = "Data Source = " + DataBaseFileName + ";Password = " + OldPassword
        End If
        If NewPassword = String.Empty Then
            str2 = "Data Source = " + DataBaseFileName
        Else
            str2 = "Data Source = " + DataBaseFileName + ";Password = " + NewPassword
        End If
        Using sc As SqlCeEngine = New SqlCeEngine(str1)
            sc.Compact(str2)
        End Using
    End Sub
    ''' <summary>
    ''' パスワードの確認
    ''' </summary>
    ''' <param name="DataBaseFileName"></param>
    ''' <param name="DatabasePassword"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function PasswordCheck(DataBaseFileName As String, DatabasePassword As String) As Boolean
        ' An exception from opening, such as a wrong password, is caught and gives False. If a
        ' connection is already held, it is not reopened; it is closed and the result is True.
        Try
            If (Connection Is Nothing) Then
                OpenConnection(DataBaseFileName, DatabasePassword)

            End If
            If (Connection Is Nothing) Then
                Return False
            End If

            CloseConnection()
        Catch ex As Exception
            Return False
        Finally
            ' By this point CloseConnection has usually set the field to Nothing, so this only
            ' closes a connection left open when an exception came after opening.
            If (Connection Is Nothing) Then
            Else
                CloseConnection()
            End If
        End Try
        Return True
    End Function
    Public Sub OpenConnection(DataBaseFileName As String, DatabasePassword As String)
        ' An existing connection object is reused and simply given the new connection string.
        If (Connection Is Nothing) Then
            Connection = New SqlCeConnection()
        End If
        Dim str1 As String
        If DatabasePassword = String.Empty Then
            str1 = "Data Source = " + DataBaseFileName
        Else
            str1 = "Data Source = " + DataBaseFileName + ";Password = " + DatabasePassword
        End If
        Connection.ConnectionString = str1
        Connection.Open()
    End Sub
    Public Sub CloseConnection()
        If (Connection Is Nothing) Then
            Exit Sub
        End If
        Connection.Close()
        Connection.Dispose()
        ' Clearing the field lets PasswordCheck, OpenConnection and Dispose tell that no
        ' connection is held.
        Connection = Nothing
    End Sub
    Public Sub BeginTransaction()
        ' Needs an opened connection. The transaction stays attached to every command run here
        ' until it is committed or rolled back.
        Transaction = Connection.BeginTransaction()
    End Sub
    Public Sub CommitTransaction()
        ' Without a current transaction, commit and rollback do nothing. A finished transaction is
        ' released, so later commands run without it.
        If (Transaction Is Nothing) Then
            Exit Sub
        End If
        Transaction.Commit()
        Transaction.Dispose()
        Transaction = Nothing
    End Sub
    Public Sub RollBackTransaction()
        If (Transaction Is Nothing) Then
            Exit Sub
        End If
        Transaction.Rollback()
        Transaction.Dispose()
        Transaction = Nothing
    End Sub
    ''' <summary>
    ''' sql文を実行する。
    ''' </summary>
    ''' <param name="sql"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDataTable(sql As String) As DataTable
        Dim Command As SqlCeCommand = Nothing
        Try
            Command = New SqlCeCommand()
            With Command
                .CommandText = sql
                .CommandType = CommandType.Text
            End With
            ' Delegates to the command overload, which supplies the connection and the current
            ' transaction.
            Return GetDataTable(Command)
        Catch ex As Exception
            Throw
        Finally
            Command = Nothing
        End Try
    End Function
    ''' <summary>
    ''' コマンドを実行して結果を取得する。
    ''' </summary>
    ''' <param name="Command"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDataTable(ByVal Command As SqlCeCommand) As DataTable
        Dim Adapter As SqlCeDataAdapter = Nothing
        Dim dataset As DataSet = Nothing
        Try
            Adapter = New SqlCeDataAdapter()
            dataset = New DataSet()
            ' A connection that exists but was closed is reopened here. The field itself must
            ' already be set by OpenConnection.
            If (Connection.State = ConnectionState.Closed) Then
                Connection.Open()
            End If
            Command.Connection = Connection
            Command.Transaction = Transaction
            Adapter.SelectCommand = Command
            Adapter.Fill(dataset)
            ' Only the first result table is returned; any further result sets filled into the
            ' DataSet are dropped.
            Return dataset.Tables(0)
        Finally
            Adapter = Nothing
            Command = Nothing
            dataset = Nothing
        End Try
    End Function
    Public Sub ExecuteSql(sql As String)
        Dim cmd As SqlCeCommand = Nothing
        Try
            cmd = New SqlCeCommand()
            With cmd
                .CommandText = sql
                .CommandType = CommandType.Text
            End With
            ExecuteCommand(cmd)
        Catch ex As Exception
            Throw
        Finally
            cmd = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' SQLを実行。
    ''' </summary>
    ''' <param name="cmd"></param>
    ''' <remarks></remarks>
    Public Sub ExecuteCommand(ByVal cmd As SqlCeCommand)
        Try
            ' A null command is ignored instead of raising an error.
            If (cmd Is Nothing) Then
                Exit Sub
            End If
            cmd.Connection = Connection
            cmd.Transaction = Transaction
            ' Unlike GetDataTable, this does not reopen a closed connection.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        Finally
        End Try
    End Sub

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' An open transaction is rolled back with its connection.
                If (Transaction IsNot Nothing) Then
                    Transaction.Dispose()
                    Transaction = Nothing
                End If
                CloseConnection()
            End If
        End If
        ' Marking disposal done makes any later Dispose call do nothing.
        Me.disposedValue = True
    End Sub

    ' このコードは、破棄可能なパターンを正しく実装できるように Visual Basic によって追加されました。
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
