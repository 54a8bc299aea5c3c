' Sustituto del proveedor OLE DB / Jet (System.Data.OleDb), que Mono no tiene: pasa a SQLite.
' Visual Basic busca un nombre en el espacio de nombres global antes que en los importados, así
' que el código que importa System.Data.OleDb usa estas clases sin cambiar una línea.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>
''' Conexión con una cadena de Jet ("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=ruta;…"): abre el
''' archivo SQLite de la ruta de Data Source (las barras inversas de Windows valen). Como Jet, Open
''' lanza OleDbException si el archivo no existe o no es una base de datos; nunca crea uno vacío.
''' </summary>
Public Class OleDbConnection
    Inherits DbConnection

    Private _cadena As String = ""
    Private _sqlite As SqliteConnection
    ' Columnas Sí/No por tabla, para TraductorJet (se vacía con cada CREATE, ALTER o DROP).
    Private ReadOnly _columnasSiNo As New Dictionary(Of String, ICollection(Of String))(StringComparer.OrdinalIgnoreCase)

    Public Sub New()
    End Sub

    Public Sub New(ByVal connectionString As String)
        Me.ConnectionString = connectionString
    End Sub

    Public Overrides Property ConnectionString As String
        Get
            Return _cadena
        End Get
        Set(ByVal value As String)
            ' Como OleDb, no deja cambiar la cadena de una conexión abierta.
            If _sqlite IsNot Nothing Then Throw New InvalidOperationException("No se puede cambiar ConnectionString mientras la conexión está abierta.")
            _cadena = If(value, "")
        End Set
    End Property

    Public Overrides ReadOnly Property State As ConnectionState
        Get
            Return If(_sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
        End Get
    End Property

    Public Overrides ReadOnly Property DataSource As String
        Get
            Return RutaArchivo(_cadena)
        End Get
    End Property

    Public Overrides ReadOnly Property Database As String
        Get
            Return ""
        End Get
    End Property

    Public Overrides ReadOnly Property ServerVersion As String
        Get
            Return Abierta().ServerVersion
        End Get
    End Property

    Public Overrides Sub Open()
        If _sqlite IsNot Nothing Then Throw New InvalidOperationException("La conexión ya está abierta.")
        Dim ruta As String = RutaArchivo(_cadena)
        If ruta = "" OrElse Not File.Exists(ruta) Then Throw New OleDb.OleDbException("No se pudo encontrar el archivo '" & ruta & "'.")
        Dim cadena As New DbConnectionStringBuilder()
        cadena("Data Source") = ruta
        cadena("FailIfMissing") = "True"
        ' Espera (segundos) cuando otra conexión tiene el archivo bloqueado.
        cadena("Default Timeout") = "30"
        Dim cn As New SqliteConnection(cadena.ConnectionString)
        Try
            cn.Open()
            ' SQLite abre cualquier archivo sin leerlo; Jet rechaza al abrir lo que no es una base de datos.
            Using cmd As SqliteCommand = cn.CreateCommand()
                cmd.CommandText = "SELECT count(*) FROM sqlite_master"
                cmd.ExecuteScalar()
            End Using
        Catch ex As SqliteException
            cn.Dispose()
            Throw New OleDb.OleDbException("No se reconoce el formato de la base de datos '" & ruta & "'. " & ex.Message, ex)
        End Try
        _sqlite = cn
        OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
    End Sub

    ''' <summary>Cerrar una conexión cerrada, o nunca abierta, no hace nada.</summary>
    Public Overrides Sub Close()
        If _sqlite Is Nothing Then Return
        _sqlite.Dispose()
        _sqlite = Nothing
        _columnasSiNo.Clear()
        OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
    End Sub

    ''' <summary>En OleDb pone al día State; aquí State siempre está al día.</summary>
    Public Sub ResetState()
    End Sub

    Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
        Throw New NotSupportedException()
    End Sub

    Public Shadows Function BeginTransaction() As OleDbTransaction
        Return BeginTransaction(IsolationLevel.Unspecified)
    End Function

    Public Shadows Function BeginTransaction(ByVal isolationLevel As IsolationLevel) As OleDbTransaction
        Try
            Return New OleDbTransaction(Me, Abierta().BeginTransaction())
        Catch ex As SqliteException
            Throw OleDbException.DeSqlite(ex)
        End Try
    End Function

    Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
        Return BeginTransaction(isolationLevel)
    End Function

    Public Shadows Function CreateCommand() As OleDbCommand
        Return New OleDbCommand() With {.Connection = Me}
    End Function

    Protected Overrides Function CreateDbCommand() As DbCommand
        Return CreateCommand()
    End Function

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then Close()
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>La conexión SQLite de debajo; la conexión tiene que estar abierta.</summary>
    Friend Function Abierta() As SqliteConnection
        If _sqlite Is Nothing Then Throw New InvalidOperationException("La conexión no está abierta.")
        Return _sqlite
    End Function

    ''' <summary>Las columnas Sí/No (BIT, YESNO, BOOLEAN…) de una tabla.</summary>
    Friend Function ColumnasSiNo(ByVal tabla As String) As ICollection(Of String)
        Dim columnas As ICollection(Of String) = Nothing
        If _columnasSiNo.TryGetValue(tabla, columnas) Then Return columnas
        columnas = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Using cmd As SqliteCommand = Abierta().CreateCommand()
            cmd.CommandText = "PRAGMA table_info([" & tabla & "])"
            Using r As SqliteDataReader = cmd.ExecuteReader()
                While r.Read()
                    If TiposJet.TipoDeColumna(CStr(r("type"))) Is GetType(Boolean) Then columnas.Add(CStr(r("name")))
                End While
            End Using
        End Using
        _columnasSiNo(tabla) = columnas
        Return columnas
    End Function

    ''' <summary>La definición de cada columna de una tabla (nombre, tipo declarado y valor por defecto), sin restricciones.</summary>
    Friend Function DefinicionColumnas(ByVal tabla As String) As IList(Of String)
        Dim columnas As New List(Of String)
        Using cmd As SqliteCommand = Abierta().CreateCommand()
            cmd.CommandText = "PRAGMA table_info([" & tabla & "])"
            Using r As SqliteDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim definicion As String = "[" & CStr(r("name")) & "] " & CStr(r("type"))
                    If Not IsDBNull(r("dflt_value")) Then definicion &= " DEFAULT " & CStr(r("dflt_value"))
                    columnas.Add(definicion)
                End While
            End Using
        End Using
        Return columnas
    End Function

    Friend Sub OlvidarEsquema()
        _columnasSiNo.Clear()
    End Sub

    ''' <summary>La ruta de Data Source de una cadena de conexión de Jet, con barras de este sistema.</summary>
    Friend Shared Function RutaArchivo(ByVal cadena As String) As String
        Dim partes As New DbConnectionStringBuilder()
        Try
            partes.ConnectionString = cadena
        Catch ex As ArgumentException
            Return ""
        End Try
        If Not partes.ContainsKey("Data Source") Then Return ""
        Dim ruta As String = CStr(partes("Data Source")).Trim()
        If Path.DirectorySeparatorChar = "/"c Then ruta = ruta.Replace("\"c, "/"c)
        Return ruta
    End Function

End Class
