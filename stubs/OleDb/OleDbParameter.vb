' Sustituto del proveedor OLE DB / Jet (System.Data.OleDb), que Mono no tiene: pasa a SQLite.
Imports System.Data.Common
Imports System.Globalization

''' <summary>
''' Parámetro de una orden. OleDb los liga por posición (cada "?" de la orden toma el siguiente); el
''' nombre no cuenta. Al pasar a SQLite el valor toma la forma en que se guarda: Sí/No como 1/0 (el -1
''' de Jet también da 1), fechas como texto "aaaa-MM-dd HH:mm:ss", Single por su texto más corto (así
''' 0,1 se guarda 0.1 y vuelve a coincidir con el valor leído), Currency y Decimal como número real.
''' </summary>
Public Class OleDbParameter
    Inherits DbParameter

    Private _nombre As String = ""
    Private _tipo As OleDbType = OleDbType.VarWChar
    Private _tipoFijado As Boolean
    Private _valor As Object
    Private _columna As String = ""
    Private _version As DataRowVersion = DataRowVersion.Current
    Private _direccion As ParameterDirection = ParameterDirection.Input

    Public Sub New()
    End Sub

    Public Sub New(ByVal name As String, ByVal value As Object)
        _nombre = name
        _valor = value
    End Sub

    Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
        _nombre = name
        OleDbType = dataType
    End Sub

    Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer)
        Me.New(name, dataType)
        Me.Size = size
    End Sub

    Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
        Me.New(name, dataType, size)
        SourceColumn = srcColumn
    End Sub

    ''' <summary>El de los TableAdapters del Diseñador.</summary>
    Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection,
                   ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion,
                   ByVal sourceColumnNullMapping As Boolean, ByVal value As Object)
        Me.New(parameterName, dbType, size, sourceColumn)
        Me.Direction = direction
        Me.Precision = precision
        Me.Scale = scale
        Me.SourceVersion = sourceVersion
        Me.SourceColumnNullMapping = sourceColumnNullMapping
        Me.Value = value
    End Sub

    Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection,
                   ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String,
                   ByVal srcVersion As DataRowVersion, ByVal value As Object)
        Me.New(parameterName, dbType, size, srcColumn)
        Me.Direction = direction
        Me.IsNullable = isNullable
        Me.Precision = precision
        Me.Scale = scale
        SourceVersion = srcVersion
        Me.Value = value
    End Sub

    Public Overrides Property ParameterName As String
        Get
            Return _nombre
        End Get
        Set(ByVal value As String)
            _nombre = If(value, "")
        End Set
    End Property

    ''' <summary>Si no se ha fijado, se deduce del valor, como en OleDb.</summary>
    Public Property OleDbType As OleDbType
        Get
            If _tipoFijado Then Return _tipo
            Return TipoDeValor(_valor)
        End Get
        Set(ByVal value As OleDbType)
            _tipo = value
            _tipoFijado = True
        End Set
    End Property

    Public Overrides Property DbType As DbType
        Get
            Select Case OleDbType
                Case OleDbType.Boolean : Return DbType.Boolean
                Case OleDbType.TinyInt : Return DbType.SByte
                Case OleDbType.UnsignedTinyInt : Return DbType.Byte
                Case OleDbType.SmallInt : Return DbType.Int16
                Case OleDbType.Integer : Return DbType.Int32
                Case OleDbType.BigInt : Return DbType.Int64
                Case OleDbType.Single : Return DbType.Single
                Case OleDbType.Double : Return DbType.Double
                Case OleDbType.Currency : Return DbType.Currency
                Case OleDbType.Decimal, OleDbType.Numeric, OleDbType.VarNumeric : Return DbType.Decimal
                ' OleDbType.DBTime has no case here, so its DbType comes out as Object, whereas
                ' System.Data.OleDb reports DbType.Time for it.
                Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp : Return DbType.DateTime
                Case OleDbType.Guid : Return DbType.Guid
                Case OleDbType.Binary, OleDbType.VarBinary, OleDbType.LongVarBinary : Return DbType.Binary
                Case OleDbType.Char, OleDbType.VarChar, OleDbType.LongVarChar : Return DbType.AnsiString
                Case OleDbType.WChar, OleDbType.VarWChar, OleDbType.LongVarWChar, OleDbType.BSTR : Return DbType.String
                Case Else : Return DbType.Object
            End Select
        End Get
        Set(ByVal value As DbType)
            Select Case value
                Case DbType.Boolean : OleDbType = OleDbType.Boolean
                Case DbType.SByte : OleDbType = OleDbType.TinyInt
                Case DbType.Byte : OleDbType = OleDbType.UnsignedTinyInt
                Case DbType.Int16 : OleDbType = OleDbType.SmallInt
                Case DbType.Int32 : OleDbType = OleDbType.Integer
                Case DbType.Int64 : OleDbType = OleDbType.BigInt
                Case DbType.Single : OleDbType = OleDbType.Single
                Case DbType.Double : OleDbType = OleDbType.Double
                Case DbType.Currency : OleDbType = OleDbType.Currency
                Case DbType.Decimal, DbType.VarNumeric : OleDbType = OleDbType.Decimal
                ' DbType.Date becomes DBTimeStamp here, and DbType.Time falls through to Variant;
                ' System.Data.OleDb maps them to DBDate and DBTime.
                Case DbType.Date, DbType.DateTime, DbType.DateTime2 : OleDbType = OleDbType.DBTimeStamp
                Case DbType.Guid : OleDbType = OleDbType.Guid
                Case DbType.Binary : OleDbType = OleDbType.VarBinary
                Case DbType.AnsiString, DbType.AnsiStringFixedLength : OleDbType = OleDbType.VarChar
                Case DbType.String, DbType.StringFixedLength : OleDbType = OleDbType.VarWChar
                Case Else : OleDbType = OleDbType.Variant
            End Select
        End Set
    End Property

    Public Overrides Sub ResetDbType()
        _tipoFijado = False
    End Sub

    Public Overrides Property Value As Object
        Get
            Return _valor
        End Get
        Set(ByVal value As Object)
            _valor = value
        End Set
    End Property

    Public Overrides Property Direction As ParameterDirection
        Get
            Return _direccion
        End Get
        Set(ByVal value As ParameterDirection)
            _direccion = value
        End Set
    End Property

    Public Overrides Property IsNullable As Boolean
    Public Overrides Property Size As Integer
    Public Overrides Property Precision As Byte
    Public Overrides Property Scale As Byte
    Public Overrides Property SourceColumnNullMapping As Boolean

    Public Overrides Property SourceColumn As String
        Get
            Return _columna
        End Get
        Set(ByVal value As String)
            _columna = If(value, "")
        End Set
    End Property

    Public Overrides Property SourceVersion As DataRowVersion
        Get
            Return _version
        End Get
        Set(ByVal value As DataRowVersion)
            _version = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return _nombre
    End Function

    ''' <summary>El valor tal como se guarda en SQLite (ver el resumen de la clase).</summary>
    Friend Function ValorParaSqlite() As Object
        Dim v As Object = _valor
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Dim tipo As OleDbType = OleDbType
        If tipo = OleDbType.Variant OrElse tipo = OleDbType.Empty Then tipo = TipoDeValor(v)
        Select Case tipo
            Case OleDbType.Boolean
                Return If(CBool(v), 1L, 0L)
            Case OleDbType.TinyInt, OleDbType.UnsignedTinyInt, OleDbType.SmallInt, OleDbType.UnsignedSmallInt,
                 OleDbType.Integer, OleDbType.UnsignedInt, OleDbType.BigInt, OleDbType.UnsignedBigInt
                Return CLng(v)
            Case OleDbType.Single
                Return Double.Parse(CSng(v).ToString("R", CultureInfo.InvariantCulture), CultureInfo.InvariantCulture)
            Case OleDbType.Double, OleDbType.Currency, OleDbType.Decimal, OleDbType.Numeric, OleDbType.VarNumeric
                Return CDbl(v)
            Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTime, OleDbType.DBTimeStamp, OleDbType.Filetime
                Return TiposJet.TextoFecha(CDate(v))
            Case OleDbType.Binary, OleDbType.VarBinary, OleDbType.LongVarBinary
                Return v
            Case Else
                If TypeOf v Is DateTime Then Return TiposJet.TextoFecha(CDate(v))
                Return CStr(v)
        End Select
    End Function

    ''' <summary>El tipo que OleDb deduce de un valor.</summary>
    Private Shared Function TipoDeValor(ByVal v As Object) As OleDbType
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return OleDbType.VarWChar
        If TypeOf v Is Byte() Then Return OleDbType.VarBinary
        Select Case Type.GetTypeCode(v.GetType())
            Case TypeCode.Boolean : Return OleDbType.Boolean
            Case TypeCode.SByte : Return OleDbType.TinyInt
            Case TypeCode.Byte : Return OleDbType.UnsignedTinyInt
            Case TypeCode.Int16 : Return OleDbType.SmallInt
            Case TypeCode.UInt16 : Return OleDbType.UnsignedSmallInt
            Case TypeCode.Int32 : Return OleDbType.Integer
            Case TypeCode.UInt32 : Return OleDbType.UnsignedInt
            Case TypeCode.Int64 : Return OleDbType.BigInt
            Case TypeCode.UInt64 : Return OleDbType.UnsignedBigInt
            Case TypeCode.Single : Return OleDbType.Single
            Case TypeCode.Double : Return OleDbType.Double
            Case TypeCode.Decimal : Return OleDbType.Decimal
            Case TypeCode.DateTime : Return OleDbType.DBTimeStamp
            Case TypeCode.Char : Return OleDbType.WChar
            Case TypeCode.String : Return OleDbType.VarWChar
            ' A Guid value reaches this branch and is inferred as Variant, whereas
            ' System.Data.OleDb infers OleDbType.Guid for it.
            Case Else : Return OleDbType.Variant
        End Select
    End Function

End Class

''' <summary>Los parámetros de una OleDbCommand, en el orden de los "?" de la orden.</summary>
Public Class OleDbParameterCollection
    Inherits DbParameterCollection

    Private ReadOnly _lista As New List(Of OleDbParameter)

    Friend Sub New()
    End Sub

    Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
        Get
            Return _lista(index)
        End Get
        Set(ByVal value As OleDbParameter)
            _lista(index) = value
        End Set
    End Property

    Default Public Shadows Property Item(ByVal parameterName As String) As OleDbParameter
        Get
            Return _lista(IndiceDe(parameterName))
        End Get
        Set(ByVal value As OleDbParameter)
            _lista(IndiceDe(parameterName)) = value
        End Set
    End Property

    ''' <summary>
    ''' This overload and the Object overload below accept null, and they also accept a parameter
    ''' that another collection already holds. System.Data.OleDb throws ArgumentNullException and
    ''' ArgumentException for those cases.
    ''' </summary>
    Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
        _lista.Add(value)
        Return value
    End Function

    Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
        Return Add(New OleDbParameter(parameterName, oleDbType))
    End Function

    Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer) As OleDbParameter
        Return Add(New OleDbParameter(parameterName, oleDbType, size))
    End Function

    Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String) As OleDbParameter
        Return Add(New OleDbParameter(parameterName, oleDbType, size, sourceColumn))
    End Function

    Public Overloads Overrides Function Add(ByVal value As Object) As Integer
        _lista.Add(DirectCast(value, OleDbParameter))
        Return _lista.Count - 1
    End Function

    Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
        Return Add(New OleDbParameter(parameterName, value))
    End Function

    Public Overloads Sub AddRange(ByVal values() As OleDbParameter)
        _lista.AddRange(values)
    End Sub

    Public Overloads Overrides Sub AddRange(ByVal values As Array)
        For Each p As Object In values
            Add(p)
        Next
    End Sub

    Public Overrides Sub Clear()
        _lista.Clear()
    End Sub

    Public Overrides ReadOnly Property Count As Integer
        Get
            Return _lista.Count
        End Get
    End Property

    Public Overrides ReadOnly Property SyncRoot As Object
        Get
            Return _lista
        End Get
    End Property

    Public Overrides Function Contains(ByVal value As Object) As Boolean
        Return _lista.Contains(TryCast(value, OleDbParameter))
    End Function

    Public Overrides Function Contains(ByVal value As String) As Boolean
        Return IndexOf(value) >= 0
    End Function

    Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
        CType(_lista, ICollection).CopyTo(array, index)
    End Sub

    Public Overrides Function GetEnumerator() As IEnumerator
        Return _lista.GetEnumerator()
    End Function

    Public Overrides Function IndexOf(ByVal value As Object) As Integer
        Return _lista.IndexOf(TryCast(value, OleDbParameter))
    End Function

    Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
        Return _lista.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
        _lista.Insert(index, DirectCast(value, OleDbParameter))
    End Sub

    Public Overrides Sub Remove(ByVal value As Object)
        ' List.Remove does nothing when the parameter is not in the list, whereas
        ' System.Data.OleDb throws ArgumentException.
        _lista.Remove(DirectCast(value, OleDbParameter))
    End Sub

    Public Overrides Sub RemoveAt(ByVal index As Integer)
        _lista.RemoveAt(index)
    End Sub

    Public Overrides Sub RemoveAt(ByVal parameterName As String)
        _lista.RemoveAt(IndiceDe(parameterName))
    End Sub

    Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
        Return _lista(index)
    End Function

    Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
        Return _lista(IndiceDe(parameterName))
    End Function

    Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
        _lista(index) = DirectCast(value, OleDbParameter)
    End Sub

    Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
        _lista(IndiceDe(parameterName)) = DirectCast(value, OleDbParameter)
    End Sub

    Private Function IndiceDe(ByVal parameterName As String) As Integer
        Dim i As Integer = IndexOf(parameterName)
        If i < 0 Then Throw New IndexOutOfRangeException("No hay ningún parámetro '" & parameterName & "'.")
        Return i
    End Function

End Class
