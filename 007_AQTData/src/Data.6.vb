Imports System.Data.OleDb

Partial Public Class Data

#Region " Propiedades del proyecto y del escenario "

    ''' <summary>
    ''' Ruta completa del archivo de base de datos del proyecto (.bda). ConnectString la usa para
    ''' apuntar todos los TableAdapters, así que debe asignarse antes de llamarlo.
    ''' </summary>
    Public Property praBaseDatos() As String
        Get
            Return m_praBaseDatos
        End Get
        Set(ByVal value As String)
            m_praBaseDatos = value
        End Set
    End Property

    ''' <summary>
    ''' Carpeta del proyecto, terminada en separador, para unirle detrás praPathEscenario. Sin base
    ''' de datos devuelve una cadena vacía.
    ''' </summary>
    Public ReadOnly Property praPathBaseDatos() As String
        Get
            If String.IsNullOrEmpty(m_praBaseDatos) Then Return ""
            Dim carpeta As String = IO.Path.GetDirectoryName(m_praBaseDatos)
            If String.IsNullOrEmpty(carpeta) Then Return ""
            If carpeta.EndsWith(IO.Path.DirectorySeparatorChar) Then Return carpeta
            Return carpeta & IO.Path.DirectorySeparatorChar
        End Get
    End Property

    ''' <summary>
    ''' Código del escenario abierto. Todas las consultas de esta clase se filtran por él. Al
    ''' cambiarlo se olvida el paso de tiempo de EvalHid leído del escenario anterior.
    ''' </summary>
    Public Property praCodEscenario() As Integer
        Get
            Return m_praCodEscenario
        End Get
        Set(ByVal value As Integer)
            m_praCodEscenario = value
            _praEHDPasoTiempo = 0
        End Set
    End Property

    ''' <summary>
    ''' Carpeta del escenario relativa a la del proyecto (por ejemplo "escenario001\"), terminada
    ''' en separador: los que la leen le unen detrás el nombre del archivo. La del primer escenario
    ''' se guarda sin él.
    ''' </summary>
    Public Property praPathEscenario() As String
        Get
            Return m_praPathEscenario
        End Get
        Set(ByVal value As String)
            If Not String.IsNullOrEmpty(value) AndAlso Not value.EndsWith("\") AndAlso Not value.EndsWith(IO.Path.DirectorySeparatorChar) Then value &= IO.Path.DirectorySeparatorChar
            m_praPathEscenario = value
        End Set
    End Property

    ''' <summary>
    ''' Archivo de topología (esquema) del escenario.
    ''' </summary>
    Public Property praTopologia() As String
        Get
            Return m_praTopologia
        End Get
        Set(ByVal value As String)
            m_praTopologia = value
        End Set
    End Property

    Public Property praNombreEscenario() As String
        Get
            Return m_praNombreEscenario
        End Get
        Set(ByVal value As String)
            m_praNombreEscenario = value
        End Set
    End Property

    Public Property praNombreModelo() As String
        Get
            Return m_praNombreModelo
        End Get
        Set(ByVal value As String)
            m_praNombreModelo = value
        End Set
    End Property

    ''' <summary>
    ''' Tipo de modelo del escenario (Escenario.TipoModelo), guardado como texto en el campo.
    ''' </summary>
    Public Property praTipoModelo() As String
        Get
            Return m_praTipoModelo
        End Get
        Set(ByVal value As String)
            m_praTipoModelo = value
        End Set
    End Property

    ''' <summary>
    ''' Número de escenarios del proyecto, tal como lo cuenta quien abre el proyecto.
    ''' </summary>
    Public Property praNumEscenarios() As Integer
        Get
            Return m_praNumEscenarios
        End Get
        Set(ByVal value As Integer)
            m_praNumEscenarios = value
        End Set
    End Property

    ''' <summary>
    ''' Archivo de resultados de SIMGES del escenario.
    ''' </summary>
    Public Property praArchResul() As String
        Get
            Return m_praArchResul
        End Get
        Set(ByVal value As String)
            m_praArchResul = value
        End Set
    End Property

    ''' <summary>
    ''' Archivo de aportaciones del escenario.
    ''' </summary>
    Public Property praArchAport() As String
        Get
            Return m_praArchAport
        End Get
        Set(ByVal value As String)
            m_praArchAport = value
        End Set
    End Property

    ''' <summary>
    ''' Archivo de resultados de GESCAL (MC_DatosGenerales.ArchResul).
    ''' </summary>
    Public Property praArchGescal() As String
        Get
            Return m_praArchGescal
        End Get
        Set(ByVal value As String)
            m_praArchGescal = value
        End Set
    End Property

    ''' <summary>
    ''' Archivo de aportaciones de GESCAL (MC_DatosGenerales.ArchAport).
    ''' </summary>
    Public Property praArchAportGescal() As String
        Get
            Return m_praArchAportGescal
        End Get
        Set(ByVal value As String)
            m_praArchAportGescal = value
        End Set
    End Property

    Public Property praModelarOptiGes() As Boolean
        Get
            Return m_praModelarOptiGes
        End Get
        Set(ByVal value As Boolean)
            m_praModelarOptiGes = value
        End Set
    End Property

    Public Property praModelarEvalHid() As Boolean
        Get
            Return m_praModelarEvalHid
        End Get
        Set(ByVal value As Boolean)
            m_praModelarEvalHid = value
        End Set
    End Property

    ''' <summary>
    ''' Paso de tiempo de EvalHid del escenario abierto (Escenario.EHDPasoTiempo). Si aún no se
    ''' conoce se lee del escenario, para que UpdateEscenario no pise el valor guardado con 0.
    ''' </summary>
    Public Property praEHDPasoTiempo() As Integer
        Get
            If _praEHDPasoTiempo = 0 AndAlso Not String.IsNullOrEmpty(m_praBaseDatos) Then
                Try
                    Dim tbl As AQTDataSet.EscenarioDataTable = dtEscenarios.GetDataByCodEscenario(m_praCodEscenario)
                    If tbl.Rows.Count > 0 AndAlso Not tbl(0).IsEHDPasoTiempoNull Then
                        _praEHDPasoTiempo = tbl(0).EHDPasoTiempo
                    End If
                Catch ex As Exception
                    ' Sin escenario legible el paso queda en 0.
                End Try
            End If
            Return _praEHDPasoTiempo
        End Get
        Set(ByVal value As Integer)
            _praEHDPasoTiempo = value
        End Set
    End Property

    ''' <summary>
    ''' Columnas (estaciones) del archivo de precipitación de EvalHid; las rellena
    ''' EstablecerArchivosEvalHid.
    ''' </summary>
    Public ReadOnly Property praColumnasEvalHidPrecipitacion() As List(Of String)
        Get
            If _praColumnasEvalHidPrecipitacion Is Nothing Then _praColumnasEvalHidPrecipitacion = New List(Of String)
            Return _praColumnasEvalHidPrecipitacion
        End Get
    End Property

    Public ReadOnly Property praColumnasEvalHidTemperatura() As List(Of String)
        Get
            If _praColumnasEvalHidTemperatura Is Nothing Then _praColumnasEvalHidTemperatura = New List(Of String)
            Return _praColumnasEvalHidTemperatura
        End Get
    End Property

    Public ReadOnly Property praColumnasEvalHidETP() As List(Of String)
        Get
            If _praColumnasEvalHidETP Is Nothing Then _praColumnasEvalHidETP = New List(Of String)
            Return _praColumnasEvalHidETP
        End Get
    End Property

    ''' <summary>
    ''' Origen de las aportaciones de SIMGES del escenario (2 = base de datos, 3 = archivo). Es el
    ''' valor con el que NewAportacionRow crea las aportaciones nuevas.
    ''' </summary>
    Public Property DatosAportacionesSimGes() As Integer
        Get
            Return mDatosAportacionesSimGes
        End Get
        Set(ByVal value As Integer)
            mDatosAportacionesSimGes = value
        End Set
    End Property

    ''' <summary>
    ''' Origen de las aportaciones de GESCAL del escenario; lo usa NewAportacionRow.
    ''' </summary>
    Public Property DatosAportacionesGesCal() As Integer
        Get
            Return mDatosAportacionesGesCal
        End Get
        Set(ByVal value As Integer)
            mDatosAportacionesGesCal = value
        End Set
    End Property

    ''' <summary>
    ''' Archivo del proyecto abierto; Main lo compara para no abrir dos veces el mismo.
    ''' </summary>
    Public Property SysFileName() As String
        Get
            Return m_SysFileName
        End Get
        Set(ByVal value As String)
            m_SysFileName = value
        End Set
    End Property

    ''' <summary>
    ''' True mientras no haya cambios sin guardar en el proyecto.
    ''' </summary>
    Public Property SinCambios() As Boolean
        Get
            Return mSinCambios
        End Get
        Set(ByVal value As Boolean)
            mSinCambios = value
        End Set
    End Property

    ''' <summary>
    ''' Ventana principal que usa estos datos (se guarda tal cual, sin tipo).
    ''' </summary>
    Public Property Main() As Object
        Get
            Return _Main
        End Get
        Set(ByVal value As Object)
            _Main = value
        End Set
    End Property

    ''' <summary>
    ''' True mientras se importa la topología de otro esquema.
    ''' </summary>
    Public Property ImportandoTopologia() As Boolean
        Get
            Return _ImportandoTopologia
        End Get
        Set(ByVal value As Boolean)
            _ImportandoTopologia = value
        End Set
    End Property

#End Region

#Region " Versión de la base de datos "

    ''' <summary>
    ''' Compara Version.BaseDatos del proyecto con la versión del programa (Version). Devuelve True
    ''' si el programa puede abrir la base de datos y False, con el mensaje msgVersionMasNueva, si
    ''' la base de datos es de una versión más nueva. Sin fila en Version no hay nada que comprobar
    ''' y se devuelve True; si la tabla no se puede leer se muestra el error y se devuelve False.
    ''' </summary>
    Public Function CompruebaVersion() As Boolean
        Try
            Dim dt As AQTDataSet.VersionDataTable = dtaVersion.GetData
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return True
            Dim fila As AQTDataSet.VersionRow = dt(0)
            If fila.IsBaseDatosNull Then Return True
            ' Version es un Single, así que se compara con una tolerancia.
            If fila.BaseDatos > CDbl(Version) + 0.0001 Then
                MsgBox(My.Resources.msgVersionMasNueva, MsgBoxStyle.Critical)
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

#End Region

#Region " Escenarios "

    ''' <summary>
    ''' Tablas físicas que guardan filas por escenario, en el orden en que se borran. Escenario va
    ''' la última para que el escenario desaparezca sólo cuando se han borrado sus datos.
    ''' </summary>
    Private Shared ReadOnly TablasPorEscenario() As String = { _
        "TAuxEscElem", "TAuxInfoAnex", "TAuxMensualMedio", "TAuxMensualHistor", "TAuxArchivos", _
        "IndicAlarma", "TAuxIAEmbalses", "TAuxIAVolCoef", _
        "Aportacion", "BombeosAdic", "CentralHidro", "Conducciones", "DemandaCons", "ElemRetorno", _
        "Embalses", "TAuxGeomEmb", "RecargaArtif", "TomaDemanda", _
        "Acuiferos", "AcuifAutovalores", "AcuifEstadoInicial", "AcuifMatrizdePaso", "AcuifAEPozos", _
        "TAuxAccElem", "TAuxParCont", _
        "ArchivosSimulacion", "MC_ArchivosSimulacion", "MC_DatosGenerales", "MCDatosGeneralesContaminantes", _
        "MC_curvasModulacion", "MC_ctmt1orden", "MC_CondInicial", "MC_Depuracion", "MC_DGConducciones", _
        "MC_DGEmbalses", "MC_OxigenoDisuelto", "MC_TAuxCargaContDifusa", "MC_Temperatura", _
        "MC_TAuxArchivos", "MC_alarmas", "MC_TAuxUmbralAlarma", _
        "MCTX_DatosGenerales", "MCTX_Concentraciones", "MCTX_SolidosSusp", "MCTX_Toxicos", _
        "RK_Estadisticas", "RK_Isop", _
        "GisCapas", "GistoSimGes", "GIS_Elementos", "GIS_Puntos", "GISCoordenadas", _
        "EHDCuenca", "EHDParametros", "EHDVarEstado", "Archivos", "EHDUnidades", _
        "Escenario"}

    ''' <summary>
    ''' Borra un escenario y todas sus filas en cada tabla del proyecto. El escenario 0 guarda los
    ''' valores por defecto de los escenarios nuevos y no se borra. Una tabla que no exista en el
    ''' proyecto se salta; cualquier otro error se muestra y deja de borrar.
    ''' </summary>
    Public Function EliminarEscenario(ByVal CodEscenario As Integer) As Boolean
        If CodEscenario = 0 Then Return False
        Dim tabla As String = ""
        Try
            For Each tabla In TablasPorEscenario
                If ExisteTabla(tabla) Then
                    EjecutarSql("DELETE FROM " & tabla & " WHERE CodEscenario = ?", CodEscenario)
                End If
            Next
            SinCambios = False
            Return True
        Catch ex As Exception
            MsgBox(tabla & ": " & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

#End Region

#Region " EvalHid "

    ''' <summary>
    ''' Toma de la tabla Archivos los nombres de los archivos de EvalHid del escenario (3 =
    ''' precipitación, 4 = temperatura, 5 = ETP), que están en la carpeta del escenario, y lee de
    ''' cada uno la lista de columnas (estaciones). Un archivo que falta deja su lista vacía.
    ''' </summary>
    Public Sub EstablecerArchivosEvalHid(ByVal Archivos As AqtEvalHidDataSet.ArchivosDataTable)
        _praArchEvalHidPrecipitacion = ""
        _praArchEvalHidTemperatura = ""
        _praArchEvalHidETP = ""
        _praColumnasEvalHidPrecipitacion = New List(Of String)
        _praColumnasEvalHidTemperatura = New List(Of String)
        _praColumnasEvalHidETP = New List(Of String)
        ' El paso de tiempo se vuelve a leer del escenario la próxima vez que se pida.
        _praEHDPasoTiempo = 0
        If Archivos Is Nothing Then Exit Sub

        For Each r As AqtEvalHidDataSet.ArchivosRow In Archivos.Rows
            If r.RowState = DataRowState.Deleted OrElse r.IsNombreNull Then Continue For
            Select Case r.CodArchivo
                Case 3
                    _praArchEvalHidPrecipitacion = r.Nombre
                Case 4
                    _praArchEvalHidTemperatura = r.Nombre
                Case 5
                    _praArchEvalHidETP = r.Nombre
            End Select
        Next

        _praColumnasEvalHidPrecipitacion = ColumnasArchivoEvalHid(_praArchEvalHidPrecipitacion)
        _praColumnasEvalHidTemperatura = ColumnasArchivoEvalHid(_praArchEvalHidTemperatura)
        _praColumnasEvalHidETP = ColumnasArchivoEvalHid(_praArchEvalHidETP)
    End Sub

    ''' <summary>
    ''' Columnas de un archivo de series de EvalHid de la carpeta del escenario: una por serie, con
    ''' su número, según la línea que sigue a &lt;NUMEROSERIES&gt; (el formato que leen EscrituraEvalHid
    ''' y HerramientasEvalHid). Sin nombre, sin archivo o sin esa etiqueta, lista vacía.
    ''' </summary>
    Private Function ColumnasArchivoEvalHid(ByVal Archivo As String) As List(Of String)
        Dim columnas As New List(Of String)
        If String.IsNullOrEmpty(Archivo) Then Return columnas
        Dim ruta As String = IO.Path.Combine(praPathBaseDatos, m_praPathEscenario, Archivo)
        If Not IO.File.Exists(ruta) Then Return columnas
        Using sr As IO.StreamReader = IO.File.OpenText(ruta)
            Dim linea As String = sr.ReadLine()
            Do Until linea Is Nothing OrElse linea.Trim(" "c, vbTab(0)) = "<NUMEROSERIES>"
                linea = sr.ReadLine()
            Loop
            If linea Is Nothing Then Return columnas
            For k As Integer = 1 To CInt(Val(sr.ReadLine()))
                columnas.Add(k.ToString())
            Next
        End Using
        Return columnas
    End Function

#End Region

#Region " Acceso directo a la base de datos "

    ''' <summary>
    ''' Cadena de conexión de la base de datos abierta: la de los TableAdapters tras ConnectString.
    ''' </summary>
    Private ReadOnly Property CadenaConexion() As String
        Get
            Return dtaVersion.Connection.ConnectionString
        End Get
    End Property

    ''' <summary>
    ''' Añade a la orden un parámetro posicional (?) por cada valor, en orden. Nothing se pasa como
    ''' DBNull.
    ''' </summary>
    Private Shared Sub AgregarParametros(ByVal cmd As OleDbCommand, ByVal valores() As Object)
        If valores Is Nothing Then Exit Sub
        For i As Integer = 0 To valores.Length - 1
            Dim valor As Object = valores(i)
            If valor Is Nothing Then valor = DBNull.Value
            cmd.Parameters.Add(New OleDbParameter("p" & i.ToString, valor))
        Next
    End Sub

    ''' <summary>
    ''' Llena la tabla (tipada o no) con una consulta SQL de parámetros posicionales y la devuelve.
    ''' </summary>
    Private Function LlenarTabla(Of T As DataTable)(ByVal tabla As T, ByVal sql As String, ByVal ParamArray valores() As Object) As T
        Using cnn As OleDbConnection = New OleDbConnection(CadenaConexion)
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(sql, cnn)
            AgregarParametros(da.SelectCommand, valores)
            cnn.Open()
            da.Fill(tabla)
        End Using
        Return tabla
    End Function

    ''' <summary>
    ''' Ejecuta una orden SQL de parámetros posicionales y devuelve las filas afectadas.
    ''' </summary>
    Private Function EjecutarSql(ByVal sql As String, ByVal ParamArray valores() As Object) As Integer
        Using cnn As OleDbConnection = New OleDbConnection(CadenaConexion)
            Dim cmd As OleDbCommand = New OleDbCommand(sql, cnn)
            AgregarParametros(cmd, valores)
            cnn.Open()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' Columnas físicas de cada tabla de la base de datos abierta, leídas una vez por conexión.
    ''' </summary>
    Private mColumnasFisicas As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)

    Private Function ColumnasFisicas(ByVal tablaBD As String) As List(Of String)
        Dim clave As String = CadenaConexion & "|" & tablaBD
        Dim columnas As List(Of String) = Nothing
        If Not mColumnasFisicas.TryGetValue(clave, columnas) Then
            Dim esquema As DataTable = LlenarTabla(New DataTable, "SELECT * FROM " & tablaBD & " WHERE 1 = 0")
            columnas = (From c As DataColumn In esquema.Columns Select c.ColumnName).ToList
            mColumnasFisicas(clave) = columnas
        End If
        Return columnas
    End Function

    ''' <summary>
    ''' True si la tabla existe en la base de datos abierta.
    ''' </summary>
    Private Function ExisteTabla(ByVal tablaBD As String) As Boolean
        Try
            Return ColumnasFisicas(tablaBD).Count > 0
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Guarda en la tabla física tablaBD los cambios de las filas dadas: inserta las añadidas,
    ''' actualiza las modificadas y borra las borradas, identificándolas por las columnas clave
    ''' (por defecto la clave primaria de la tabla tipada, con sus valores originales). Sólo se
    ''' escriben las columnas que existen en la tabla física, así que las columnas de nombre que
    ''' algunas tablas tipadas traen de otra tabla (Contaminante, NombreContaminante) se ignoran; la
    ''' columna autonumérica, si se indica, no se inserta. Al terminar, las filas quedan aceptadas.
    ''' </summary>
    Private Sub GuardarFilas(ByVal filas As IEnumerable(Of DataRow), ByVal tablaBD As String, Optional ByVal claves() As String = Nothing, Optional ByVal autonumerico As String = Nothing)
        If filas Is Nothing Then Exit Sub
        Dim lista As List(Of DataRow) = filas.Where(Function(f) f IsNot Nothing).ToList
        If lista.Count = 0 Then Exit Sub
        Dim tabla As DataTable = lista(0).Table

        If claves Is Nothing OrElse claves.Length = 0 Then
            claves = (From c As DataColumn In tabla.PrimaryKey Select c.ColumnName).ToArray
        End If
        Dim fisicas As List(Of String) = ColumnasFisicas(tablaBD)
        Dim columnas As List(Of String) = (From c As DataColumn In tabla.Columns
                                          Where fisicas.Contains(c.ColumnName, StringComparer.OrdinalIgnoreCase)
                                          Select c.ColumnName).ToList
        Dim columnasInsert As List(Of String) = columnas.Where(Function(c) autonumerico Is Nothing OrElse Not c.Equals(autonumerico, StringComparison.OrdinalIgnoreCase)).ToList
        Dim columnasUpdate As List(Of String) = columnasInsert.Where(Function(c) Not claves.Contains(c, StringComparer.OrdinalIgnoreCase)).ToList
        Dim condicion As String = String.Join(" AND ", claves.Select(Function(c) c & " = ?"))

        Dim sqlInsert As String = "INSERT INTO " & tablaBD & " (" & String.Join(", ", columnasInsert) & ") VALUES (" & String.Join(", ", columnasInsert.Select(Function(c) "?")) & ")"
        Dim sqlUpdate As String = "UPDATE " & tablaBD & " SET " & String.Join(", ", columnasUpdate.Select(Function(c) c & " = ?")) & " WHERE " & condicion
        Dim sqlDelete As String = "DELETE FROM " & tablaBD & " WHERE " & condicion

        For Each fila As DataRow In lista
            Select Case fila.RowState
                Case DataRowState.Added
                    EjecutarSql(sqlInsert, columnasInsert.Select(Function(c) fila(c)).ToArray)
                Case DataRowState.Modified
                    If columnasUpdate.Count > 0 Then
                        Dim valores As New List(Of Object)(columnasUpdate.Select(Function(c) fila(c)))
                        valores.AddRange(claves.Select(Function(c) fila(c, DataRowVersion.Original)))
                        EjecutarSql(sqlUpdate, valores.ToArray)
                    End If
                Case DataRowState.Deleted
                    EjecutarSql(sqlDelete, claves.Select(Function(c) fila(c, DataRowVersion.Original)).ToArray)
            End Select
        Next
        For Each fila As DataRow In lista
            If fila.RowState <> DataRowState.Detached Then fila.AcceptChanges()
        Next
    End Sub

    ''' <summary>
    ''' GuardarFilas para todas las filas de una tabla.
    ''' </summary>
    Private Sub GuardarTabla(ByVal tabla As DataTable, ByVal tablaBD As String, Optional ByVal claves() As String = Nothing, Optional ByVal autonumerico As String = Nothing)
        If tabla Is Nothing Then Exit Sub
        GuardarFilas(tabla.Rows.Cast(Of DataRow).ToArray, tablaBD, claves, autonumerico)
    End Sub

    ''' <summary>
    ''' Ejecuta una acción de guardado con el Try/Catch de los Update de esta clase: True si
    ''' termina, y si no muestra el error y devuelve False.
    ''' </summary>
    Private Function Guardar(ByVal accion As Action) As Boolean
        Try
            accion()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

#End Region

End Class
