' Sustituto del proveedor OLE DB / Jet (System.Data.OleDb), que Mono no tiene: pasa a SQLite.
Imports System.Data.Common
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

''' <summary>
''' Lector de filas. Da cada columna con el tipo que daría Jet según el tipo declarado en la tabla
''' (ver TiposJet): así un Fill en una DataTable sin columnas las crea como Jet (Integer, Short,
''' Boolean, Date…), y en una DataTable tipada cada valor entra en el tipo de su columna.
''' </summary>
Public Class OleDbDataReader
    Inherits DbDataReader

    Private ReadOnly _r As SqliteDataReader
    Private ReadOnly _cmd As SqliteCommand
    Private ReadOnly _conexionACerrar As OleDbConnection
    Private _tipos() As Type

    Friend Sub New(ByVal lector As SqliteDataReader, ByVal comando As SqliteCommand, ByVal conexionACerrar As OleDbConnection)
        _r = lector
        _cmd = comando
        _conexionACerrar = conexionACerrar
    End Sub

    Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
        If _tipos Is Nothing Then ReDim _tipos(_r.FieldCount - 1)
        If _tipos(ordinal) Is Nothing Then
            Dim declarado As String = _r.GetDataTypeName(ordinal)
            If String.IsNullOrEmpty(declarado) Then
                ' Una expresión (Count, Max, una suma…) no tiene tipo declarado: el de su valor;
                ' los enteros, Integer, como Jet da Count.
                Dim t As Type = _r.GetFieldType(ordinal)
                If t Is GetType(Long) Then t = GetType(Integer)
                If t Is GetType(Single) Then t = GetType(Double)
                _tipos(ordinal) = t
            Else
                _tipos(ordinal) = TiposJet.TipoDeColumna(declarado)
            End If
        End If
        Return _tipos(ordinal)
    End Function

    Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
        Try
            If _r.IsDBNull(ordinal) Then Return DBNull.Value
            Dim tipo As Type = GetFieldType(ordinal)
            Return TiposJet.Convertir(Crudo(ordinal, tipo), tipo)
        Catch ex As SqliteException
            Throw OleDbException.DeSqlite(ex)
        End Try
    End Function

    ''' <summary>
    ''' El valor como lo guarda SQLite (Long, Double, String o Byte()). El lector de Mono.Data.Sqlite
    ''' sólo lo da con el método de su clase de almacenamiento; los demás lanzan InvalidCastException.
    ''' Se prueba primero el que corresponde al tipo de la columna.
    ''' </summary>
    Private Function Crudo(ByVal i As Integer, ByVal tipo As Type) As Object
        If tipo Is GetType(Byte()) Then Return _r.GetValue(i)
        Dim lecturas As New List(Of Func(Of Object)) From {
            Function() _r.GetInt64(i), Function() _r.GetDouble(i), Function() _r.GetString(i)}
        If tipo Is GetType(String) OrElse tipo Is GetType(DateTime) OrElse tipo Is GetType(Guid) Then
            lecturas.Reverse()
        ElseIf tipo Is GetType(Double) OrElse tipo Is GetType(Single) OrElse tipo Is GetType(Decimal) Then
            lecturas.RemoveAt(0)
        End If
        For Each leer As Func(Of Object) In lecturas
            Try
                Return leer()
            Catch ex As InvalidCastException
            End Try
        Next
        Return _r.GetValue(i)
    End Function

    Public Overrides Function GetValues(ByVal values() As Object) As Integer
        Dim n As Integer = Math.Min(values.Length, FieldCount)
        For i As Integer = 0 To n - 1
            values(i) = GetValue(i)
        Next
        Return n
    End Function

    Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
        Return _r.IsDBNull(ordinal)
    End Function

    Public Overrides Function Read() As Boolean
        Try
            Return _r.Read()
        Catch ex As SqliteException
            Throw OleDbException.DeSqlite(ex)
        End Try
    End Function

    Public Overrides Function NextResult() As Boolean
        _tipos = Nothing
        Try
            Return _r.NextResult()
        Catch ex As SqliteException
            Throw OleDbException.DeSqlite(ex)
        End Try
    End Function

    Public Overrides Sub Close()
        If _r.IsClosed Then Return
        _r.Close()
        _cmd.Dispose()
        If _conexionACerrar IsNot Nothing Then _conexionACerrar.Close()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then Close()
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>La de SQLite, con DataType cambiado al tipo de Jet.</summary>
    Public Overrides Function GetSchemaTable() As DataTable
        Dim tabla As DataTable = _r.GetSchemaTable()
        If tabla IsNot Nothing AndAlso tabla.Columns.Contains("DataType") Then
            tabla.Columns("DataType").ReadOnly = False
            For i As Integer = 0 To Math.Min(tabla.Rows.Count, FieldCount) - 1
                tabla.Rows(i)("DataType") = GetFieldType(i)
            Next
        End If
        Return tabla
    End Function

    Public Overrides ReadOnly Property FieldCount As Integer
        Get
            Return _r.FieldCount
        End Get
    End Property

    Public Overrides ReadOnly Property HasRows As Boolean
        Get
            Return _r.HasRows
        End Get
    End Property

    Public Overrides ReadOnly Property IsClosed As Boolean
        Get
            Return _r.IsClosed
        End Get
    End Property

    Public Overrides ReadOnly Property RecordsAffected As Integer
        Get
            Return _r.RecordsAffected
        End Get
    End Property

    Public Overrides ReadOnly Property Depth As Integer
        Get
            Return 0
        End Get
    End Property

    Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
        Get
            Return GetValue(ordinal)
        End Get
    End Property

    Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
        Get
            Return GetValue(GetOrdinal(name))
        End Get
    End Property

    ''' <summary>
    ''' Jet llama Expr1000, Expr1001… a las columnas calculadas sin alias (Count(x)…); SQLite las
    ''' llama con el texto de la expresión. El código rellena una misma tabla con varias consultas
    ''' de ese tipo y lee la columna 0, así que se les da el nombre de Jet.
    ''' </summary>
    Public Overrides Function GetName(ByVal ordinal As Integer) As String
        Dim expresiones As Integer = 0
        For i As Integer = 0 To ordinal
            If Not Regex.IsMatch(_r.GetName(i), "^[\w ]+$") Then
                If i = ordinal Then Return "Expr" & (1000 + expresiones)
                expresiones += 1
            End If
        Next
        Return _r.GetName(ordinal)
    End Function

    Public Overrides Function GetOrdinal(ByVal name As String) As Integer
        For i As Integer = 0 To FieldCount - 1
            If String.Equals(GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return _r.GetOrdinal(name)
    End Function

    Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
        Return _r.GetDataTypeName(ordinal)
    End Function

    Public Overrides Function GetEnumerator() As IEnumerator
        Return New DbEnumerator(Me)
    End Function

    Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
        Return Convert.ToBoolean(GetValue(ordinal))
    End Function

    Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
        Return Convert.ToByte(GetValue(ordinal))
    End Function

    Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
        Return Convert.ToChar(GetValue(ordinal))
    End Function

    Public Overrides Function GetDateTime(ByVal ordinal As Integer) As DateTime
        Return Convert.ToDateTime(GetValue(ordinal))
    End Function

    Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
        Return Convert.ToDecimal(GetValue(ordinal))
    End Function

    Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
        Return Convert.ToDouble(GetValue(ordinal))
    End Function

    Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
        Return Convert.ToSingle(GetValue(ordinal))
    End Function

    Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
        Dim v As Object = GetValue(ordinal)
        If TypeOf v Is Guid Then Return DirectCast(v, Guid)
        Return New Guid(CStr(v))
    End Function

    Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
        Return Convert.ToInt16(GetValue(ordinal))
    End Function

    Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
        Return Convert.ToInt32(GetValue(ordinal))
    End Function

    Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
        Return Convert.ToInt64(GetValue(ordinal))
    End Function

    Public Overrides Function GetString(ByVal ordinal As Integer) As String
        Return Convert.ToString(GetValue(ordinal))
    End Function

    Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
        Return _r.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
    End Function

    Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
        Dim s As String = GetString(ordinal)
        If buffer Is Nothing Then Return s.Length
        Dim n As Integer = CInt(Math.Max(0, Math.Min(length, s.Length - dataOffset)))
        s.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
        Return n
    End Function

End Class

''' <summary>
''' Los tipos de Jet. El tipo declarado de una columna (el de CREATE TABLE) decide el tipo .NET con
''' que se lee, con los nombres de Jet y los de SQLite:
'''   INTEGER, INT, LONG, COUNTER, AUTOINCREMENT → Integer;  SHORT, SMALLINT → Short;
'''   BYTE, TINYINT → Byte;  BIGINT → Long;  SINGLE → Single;  REAL, FLOAT, DOUBLE, NUMBER → Double;
'''   CURRENCY, MONEY, DECIMAL, NUMERIC → Decimal;  BIT, YESNO, BOOLEAN, BOOL, LOGICAL → Boolean;
'''   DATETIME, DATE, TIME, TIMESTAMP → Date;  BLOB, BINARY, VARBINARY, IMAGE, OLEOBJECT → Byte();
'''   cualquier otro (TEXT, CHAR(n), VARCHAR(n), MEMO…) → String.
''' (REAL es Double, como en SQLite, aunque en Jet era Single: así no se pierde precisión.)
''' Las fechas se guardan como texto "aaaa-MM-dd HH:mm:ss".
''' </summary>
Friend Module TiposJet

    Friend Function TipoDeColumna(ByVal declarado As String) As Type
        Dim nombre As String = If(declarado, "").Trim().ToUpperInvariant()
        Dim parentesis As Integer = nombre.IndexOf("("c)
        If parentesis >= 0 Then nombre = nombre.Substring(0, parentesis).Trim()
        Select Case nombre
            Case "INTEGER", "INT", "LONG", "COUNTER", "AUTOINCREMENT", "INT4", "MEDIUMINT" : Return GetType(Integer)
            Case "SHORT", "SMALLINT", "INT2" : Return GetType(Short)
            Case "BYTE", "TINYINT" : Return GetType(Byte)
            Case "BIGINT", "INT8" : Return GetType(Long)
            Case "SINGLE", "FLOAT4" : Return GetType(Single)
            Case "REAL", "FLOAT", "DOUBLE", "DOUBLE PRECISION", "NUMBER", "FLOAT8" : Return GetType(Double)
            Case "CURRENCY", "MONEY", "DECIMAL", "NUMERIC" : Return GetType(Decimal)
            Case "BIT", "YESNO", "BOOLEAN", "BOOL", "LOGICAL" : Return GetType(Boolean)
            Case "DATETIME", "DATE", "TIME", "TIMESTAMP", "SMALLDATETIME" : Return GetType(DateTime)
            Case "BLOB", "BINARY", "VARBINARY", "IMAGE", "OLEOBJECT", "LONGBINARY" : Return GetType(Byte())
            Case Else : Return GetType(String)
        End Select
    End Function

    ''' <summary>Pasa un valor guardado (Long, Double o String) al tipo de la columna.</summary>
    Friend Function Convertir(ByVal v As Object, ByVal tipo As Type) As Object
        If tipo Is GetType(Object) OrElse v.GetType() Is tipo Then Return v
        Dim inv As CultureInfo = CultureInfo.InvariantCulture
        Select Case Type.GetTypeCode(tipo)
            Case TypeCode.String
                If TypeOf v Is Double Then Return CDbl(v).ToString("R", inv)
                Return Convert.ToString(v, inv)
            Case TypeCode.Boolean
                If TypeOf v Is String Then
                    Dim s As String = CStr(v).Trim()
                    Dim b As Boolean
                    If Boolean.TryParse(s, b) Then Return b
                    Return Double.Parse(s, inv) <> 0
                End If
                Return Convert.ToDouble(v) <> 0
            Case TypeCode.DateTime
                If TypeOf v Is String Then Return LeerFecha(CStr(v))
                ' Un número es una fecha de Jet/OLE (días desde el 30-12-1899).
                Return DateTime.FromOADate(Convert.ToDouble(v))
            Case TypeCode.Int32
                ' Una expresión sin tipo declarado con un entero que no cabe se queda en Long.
                If TypeOf v Is Long AndAlso (CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue) Then Return v
        End Select
        If TypeOf v Is String Then v = Double.Parse(CStr(v), NumberStyles.Float, inv)
        If TypeOf v Is Double AndAlso tipo Is GetType(Decimal) Then Return CDec(CDbl(v))
        Return Convert.ChangeType(v, tipo, inv)
    End Function

    Private ReadOnly FormatosFecha() As String = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd",
        "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm", "HH:mm:ss"}

    ''' <summary>Una fecha guardada como texto: la forma de TextoFecha, u otra que se entienda.</summary>
    Friend Function LeerFecha(ByVal s As String) As DateTime
        Dim d As DateTime
        If DateTime.TryParseExact(s.Trim(), FormatosFecha, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        ' El código escribe a veces una fecha en el texto de la orden, en la forma de la cultura actual.
        If DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
        Return DateTime.Parse(s, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>La forma en que se guarda una fecha.</summary>
    Friend Function TextoFecha(ByVal d As DateTime) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.FFFFFFF", CultureInfo.InvariantCulture)
    End Function

End Module
