' Opens a SQL Server Compact data-access object on the shared database file when an instance is
' created, and passes begin, commit and rollback calls straight through to it. Dispose closes and
' releases that object.
Imports System.Data.SqlServerCe
Imports System.Data.OleDb

Public Class ControlBaseClass
    Implements IDisposable

    Private DAO As SqlServerCeDataAccessClass
    Public Property DataAccessObject() As SqlServerCeDataAccessClass
        Get
            Return DAO
        End Get
        Set(ByVal value As SqlServerCeDataAccessClass)
            ' Dispose closes and releases whichever object is assigned here when it runs.
            DAO = value
        End Set
    End Property
    Public Sub New()
        DAO = New SqlServerCeDataAccessClass
        DAO.OpenConnection(CommonClass.DatabaseFile, "<DATABASE_PASSWORD>")
    End Sub

    Public Sub BeginTransaction()
        DAO.BeginTransaction()
    End Sub
    Public Sub CommitTransaction()
        DAO.CommitTransaction()
    End Sub
    Public Sub RollBackTransaction()
        DAO.RollBackTransaction()
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The flag makes repeated Dispose calls do nothing. A call with disposing False releases
        ' nothing but still sets the flag.
        If Not Me.disposedValue Then
            If disposing Then
                DAO.CloseConnection()
                DAO.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
