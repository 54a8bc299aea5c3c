' Sustituto del proveedor OLE DB / Jet (System.Data.OleDb), que Mono no tiene: pasa a SQLite.
Imports System.Data.Common
Imports Mono.Data.Sqlite

''' <summary>Transacción de una OleDbConnection: la de la conexión SQLite que hay debajo.</summary>
Public Class OleDbTransaction
    Inherits DbTransaction

    Private ReadOnly _conexion As OleDbConnection
    Friend ReadOnly Sqlite As SqliteTransaction

    Friend Sub New(ByVal conexion As OleDbConnection, ByVal transaccion As SqliteTransaction)
        _conexion = conexion
        Sqlite = transaccion
    End Sub

    Public Shadows ReadOnly Property Connection As OleDbConnection
        Get
            Return _conexion
        End Get
    End Property

    Protected Overrides ReadOnly Property DbConnection As DbConnection
        Get
            Return _conexion
        End Get
    End Property

    Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
        Get
            Return Sqlite.IsolationLevel
        End Get
    End Property

    Public Overrides Sub Commit()
        Try
            Sqlite.Commit()
        Catch ex As SqliteException
            Throw OleDbException.DeSqlite(ex)
        End Try
    End Sub

    Public Overrides Sub Rollback()
        Try
            Sqlite.Rollback()
        Catch ex As SqliteException
            Throw OleDbException.DeSqlite(ex)
        End Try
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Sin Commit, la transacción se deshace al soltarla, como en OleDb.
        If disposing Then Sqlite.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
