' Sustituto del proveedor OLE DB / Jet (System.Data.OleDb), que Mono no tiene: pasa a SQLite.
Imports System.Data.Common

''' <summary>
''' Adaptador de datos: DbDataAdapter hace Fill y Update con las órdenes de aquí (OleDbCommand).
''' </summary>
Public Class OleDbDataAdapter
    Inherits DbDataAdapter

    Public Sub New()
    End Sub

    Public Sub New(ByVal selectCommand As OleDbCommand)
        Me.SelectCommand = selectCommand
    End Sub

    Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
        Me.New(New OleDbCommand(selectCommandText, selectConnection))
    End Sub

    Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
        Me.New(selectCommandText, New OleDbConnection(selectConnectionString))
    End Sub

    Public Shadows Property SelectCommand As OleDbCommand
        Get
            Return DirectCast(MyBase.SelectCommand, OleDbCommand)
        End Get
        Set(ByVal value As OleDbCommand)
            MyBase.SelectCommand = value
        End Set
    End Property

    Public Shadows Property InsertCommand As OleDbCommand
        Get
            Return DirectCast(MyBase.InsertCommand, OleDbCommand)
        End Get
        Set(ByVal value As OleDbCommand)
            MyBase.InsertCommand = value
        End Set
    End Property

    Public Shadows Property UpdateCommand As OleDbCommand
        Get
            Return DirectCast(MyBase.UpdateCommand, OleDbCommand)
        End Get
        Set(ByVal value As OleDbCommand)
            MyBase.UpdateCommand = value
        End Set
    End Property

    Public Shadows Property DeleteCommand As OleDbCommand
        Get
            Return DirectCast(MyBase.DeleteCommand, OleDbCommand)
        End Get
        Set(ByVal value As OleDbCommand)
            MyBase.DeleteCommand = value
        End Set
    End Property

End Class

Namespace OleDb

    ''' <summary>Para los usos calificados del código ("New OleDb.OleDbDataAdapter(sql, conexión)").</summary>
    Public Class OleDbDataAdapter
        Inherits Global.OleDbDataAdapter

        ''' <summary>
        ''' This (text, connection) constructor is the only one under this qualified name, because
        ''' constructors are not inherited; System.Data.OleDb's adapter also offers the other three.
        ''' </summary>
        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As Global.OleDbConnection)
            MyBase.New(selectCommandText, selectConnection)
        End Sub
    End Class

End Namespace
