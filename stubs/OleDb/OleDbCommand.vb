' Sustituto del proveedor OLE DB / Jet (System.Data.OleDb), que Mono no tiene: pasa a SQLite.
Imports System.Data.Common
Imports Mono.Data.Sqlite

''' <summary>
''' Orden SQL sobre una OleDbConnection. Antes de ir a SQLite pasa por TraductorJet (las formas
''' propias de Jet) y sus parámetros se ligan por posición a los "?". Los errores del motor salen
''' como OleDbException.
''' </summary>
Public Class OleDbCommand
    Inherits DbCommand

    Private _texto As String = ""
    Private _conexion As OleDbConnection
    Private _transaccion As OleDbTransaction
    Private ReadOnly _parametros As New OleDbParameterCollection()

    Public Sub New()
    End Sub

    Public Sub New(ByVal cmdText As String)
        CommandText = cmdText
    End Sub

    Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
        Me.New(cmdText)
        _conexion = connection
    End Sub

    Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
        Me.New(cmdText, connection)
        _transaccion = transaction
    End Sub

    Public Overrides Property CommandText As String
        Get
            Return _texto
        End Get
        Set(ByVal value As String)
            _texto = If(value, "")
        End Set
    End Property

    ''' <summary>
    ''' Negative values are accepted here, while OleDb throws ArgumentException for them.
    ''' </summary>
    Public Overrides Property CommandTimeout As Integer = 30
    ''' <summary>
    ''' CommandType is stored but never read, so the text always runs as SQL; OleDb runs
    ''' StoredProcedure and TableDirect commands differently.
    ''' </summary>
    Public Overrides Property CommandType As CommandType = CommandType.Text
    Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both
    Public Overrides Property DesignTimeVisible As Boolean = True

    Public Shadows Property Connection As OleDbConnection
        Get
            Return _conexion
        End Get
        Set(ByVal value As OleDbConnection)
            _conexion = value
        End Set
    End Property

    Protected Overrides Property DbConnection As DbConnection
        Get
            Return _conexion
        End Get
        Set(ByVal value As DbConnection)
            _conexion = DirectCast(value, OleDbConnection)
        End Set
    End Property

    Public Shadows Property Transaction As OleDbTransaction
        Get
            Return _transaccion
        End Get
        Set(ByVal value As OleDbTransaction)
            _transaccion = value
        End Set
    End Property

    Protected Overrides Property DbTransaction As DbTransaction
        Get
            Return _transaccion
        End Get
        Set(ByVal value As DbTransaction)
            _transaccion = DirectCast(value, OleDbTransaction)
        End Set
    End Property

    Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
        Get
            Return _parametros
        End Get
    End Property

    Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
        Get
            Return _parametros
        End Get
    End Property

    Protected Overrides Function CreateDbParameter() As DbParameter
        Return New OleDbParameter()
    End Function

    ''' <summary>
    ''' Does nothing, even with no connection or a closed one; OleDb's Prepare throws
    ''' InvalidOperationException in those cases.
    ''' </summary>
    Public Overrides Sub Prepare()
    End Sub

    Public Overrides Sub Cancel()
    End Sub

    Public Overrides Function ExecuteNonQuery() As Integer
        Using cmd As SqliteCommand = ComandoSqlite("ExecuteNonQuery")
            Try
                Return cmd.ExecuteNonQuery()
            Catch ex As SqliteException
                Throw OleDbException.DeSqlite(ex)
            End Try
        End Using
    End Function

    ''' <summary>La primera columna de la primera fila (Nothing si no hay filas), leída como la daría Jet.</summary>
    Public Overrides Function ExecuteScalar() As Object
        Using r As OleDbDataReader = ExecuteReader()
            If r.FieldCount > 0 AndAlso r.Read() Then Return r.GetValue(0)
            Return Nothing
        End Using
    End Function

    Public Shadows Function ExecuteReader() As OleDbDataReader
        Return ExecuteReader(CommandBehavior.Default)
    End Function

    Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
        Dim cmd As SqliteCommand = ComandoSqlite("ExecuteReader")
        ' SequentialAccess is also removed, so columns can be read in any order, which OleDb does
        ' not allow under that flag.
        Try
            ' El lector de abajo no cierra la conexión: lo hace el de arriba, que sabe cuál es.
            Dim r As SqliteDataReader = cmd.ExecuteReader(behavior And Not (CommandBehavior.CloseConnection Or CommandBehavior.SequentialAccess))
            Return New OleDbDataReader(r, cmd, If((behavior And CommandBehavior.CloseConnection) <> 0, _conexion, Nothing))
        Catch ex As SqliteException
            cmd.Dispose()
            Throw OleDbException.DeSqlite(ex)
        End Try
    End Function

    Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
        Return ExecuteReader(behavior)
    End Function

    ''' <summary>La orden traducida para SQLite, con sus parámetros @p1, @p2… ligados por posición.</summary>
    Private Function ComandoSqlite(ByVal metodo As String) As SqliteCommand
        If _conexion Is Nothing Then Throw New InvalidOperationException(metodo & ": no se ha inicializado la propiedad Connection.")
        If _conexion.State <> ConnectionState.Open Then Throw New InvalidOperationException(metodo & " requiere una conexión abierta y disponible. El estado actual de la conexión es Cerrada.")
        Dim cn As SqliteConnection = _conexion.Abierta()
        Dim numParametros As Integer
        Dim sql As String = TraductorJet.Traducir(_texto, numParametros, AddressOf _conexion.ColumnasSiNo, AddressOf _conexion.DefinicionColumnas)
        ' Lo que cambia las tablas deja viejo lo que se sabe de sus columnas.
        If Text.RegularExpressions.Regex.IsMatch(sql, "^\s*(CREATE|ALTER|DROP)\b", Text.RegularExpressions.RegexOptions.IgnoreCase) Then _conexion.OlvidarEsquema()
        If numParametros > _parametros.Count Then
            Throw New OleDb.OleDbException("No se ha especificado valor para algunos de los parámetros requeridos.")
        End If
        Dim cmd As New SqliteCommand(sql, cn)
        cmd.CommandTimeout = CommandTimeout
        ' With no Transaction set, the command still runs on the connection without any check;
        ' OleDb throws InvalidOperationException when the connection has a pending transaction and
        ' the command has none.
        If _transaccion IsNot Nothing Then cmd.Transaction = _transaccion.Sqlite
        For i As Integer = 0 To numParametros - 1
            Dim valor As Object
            Try
                valor = _parametros(i).ValorParaSqlite()
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                cmd.Dispose()
                Throw New OleDb.OleDbException("No coinciden los tipos de datos en la expresión de criterios (parámetro " & (i + 1) & ", '" & _parametros(i).ParameterName & "').", ex)
            End Try
            cmd.Parameters.Add(New SqliteParameter("@p" & (i + 1), valor))
        Next
        Return cmd
    End Function

End Class
