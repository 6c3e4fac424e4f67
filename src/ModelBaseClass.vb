' Forwards queries, commands and password changes to the SqlServerCeDataAccessClass given to the
' constructor. Its protected helpers let derived model classes map empty inputs to DBNull when
' filling command parameters, and map DBNull column values back to empty string, 0 or
' Date.MinValue when reading results.
Imports System.Data.SqlServerCe

Public Class ModelBaseClass

    ''' <summary>
    ''' Set only by the constructor, and every public method delegates to it, so constructing with
    ''' Nothing makes those calls throw.
    ''' </summary>
    Dim DAO As SqlServerCeDataAccessClass    'DataAccess

    Public Sub New(DataAccessObject As SqlServerCeDataAccessClass)
        DAO = DataAccessObject
    End Sub

    ''' <summary>
    ''' Patikrina ar sutampa senas slaptazodis. Jei taip, tai eksportuoja duombazes faila i nauja vieta ir nauju slaptazodziu. Jei klaida - permeta visas klaidas
    ''' </summary>
    Public Sub ExecutePasswordChange(DataBaseFileName As String, OldPassword As String, NewPassword As String)
        DAO.PasswordChange(DataBaseFileName, OldPassword, NewPassword)
    End Sub

    Public Function GetDataTable(sql As String) As DataTable
        Return DAO.GetDataTable(sql)
    End Function

    Public Function GetDataTable(Command As SqlCeCommand) As DataTable
        Return DAO.GetDataTable(Command)
    End Function

    Public Sub ExecuteSql(sql As String)
        DAO.ExecuteSql(sql)
    End Sub

    Public Sub ExecuteCommand(cmd As SqlCeCommand)
        DAO.ExecuteCommand(cmd)
    End Sub

    ''' <summary>
    ''' Jei tuscias tai DBNull, jei nevisas, jei nurodytas androretrurn letgth, tai grazina tokio tipo ir ilgio stringa
    ''' </summary>
    Protected Function ParameterStringSet(ByVal Value As String, Optional length As Integer = 0) As Object
        ' VB's string equality treats Nothing as equal to String.Empty, so a Nothing value also
        ' becomes DBNull.
        If Value = String.Empty Then
            Return DBNull.Value
        Else
            If length = 0 Then
                Return Value
            Else
                ' Keeps at most length characters: "abcdef" with length 4 gives "abcd", while "ab"
                ' stays "ab" because its own length is used when shorter.
                Return Value.Substring(0, If(Value.Length < length, Value.Length, length))
            End If
        End If
    End Function


    Protected Function ParameterDatetimeSet(ByVal Value As String) As Object
        If Value = String.Empty Then
            Return DBNull.Value
        Else
            Return Value
        End If
    End Function

    Protected Function ParameterDatetimeSet(ByVal Value As DateTime) As Object
        ' Nothing here is the default DateTime, which equals Date.MinValue, so a value read
        ' through ValueDatetimeSet from DBNull goes back out as DBNull.
        If Value = Nothing Then
            Return DBNull.Value
        Else
            Return Value
        End If
    End Function

    ''' <summary>
    ''' Returns the original string, truncated the same way as in ParameterStringSet, not a
    ''' converted Decimal.
    ''' </summary>
    Protected Function ParameterDecimalSet(ByVal Value As String, Optional length As Integer = 0) As Object
        If Value = String.Empty Then
            Return DBNull.Value
        Else
            If length = 0 Then
                Return Value
            Else
                Return Value.Substring(0, If(Value.Length < length, Value.Length, length))
            End If
        End If
    End Function

    Protected Function ValueStringSet(obj As Object) As Object
        If IsDBNull(obj) Then
            Return ""
        Else
            Return obj
        End If
    End Function
    Protected Function ValueDecimalSet(obj As Object) As Object
        If IsDBNull(obj) Then
            ' The boxed result is an Integer 0, not a Decimal.
            Return 0
        Else
            Return obj
        End If
    End Function
    Protected Function ValueDatetimeSet(obj As Object) As Object
        If IsDBNull(obj) Then
            Return Date.MinValue
        Else
            Return obj
        End If
    End Function

End Class
