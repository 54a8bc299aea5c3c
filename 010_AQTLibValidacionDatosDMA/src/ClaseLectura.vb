Imports System.Data.OleDb

''' <summary>
''' Lectura de la base de datos del proyecto para los validadores. Es la variante propia de esta
''' biblioteca: la de DraveZa no sirve porque sus miembros tienen otro acceso y otras firmas.
''' Los valores de las consultas nuevas van como parámetros (?); el texto SQL que llega de los
''' validadores se usa tal cual.
''' </summary>
Friend Class ClaseLectura

    Friend NomFile As String
    Friend Escenario As Integer
    Friend MiConexion As OleDbConnection   ' la conexión

    Sub New(ByVal Nom As String, ByVal esce As Integer)
        NomFile = Nom
        Escenario = esce
    End Sub

    ''' <summary>
    ''' Abre la conexión con el archivo de datos. Devuelve False si no se puede abrir; el validador
    ''' guarda entonces el error y no revisa nada.
    ''' </summary>
    Friend Function AbrirBDA() As Boolean
        MiConexion = New OleDbConnection
        MiConexion.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & NomFile
        Try
            MiConexion.Open()
        Catch myerror As OleDbException
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Filas de la tabla en el escenario actual, del elemento si CodElemento >= 0, ordenadas por
    ''' aOrder si se da. Si la consulta falla devuelve una tabla vacía, que el validador trata como
    ''' datos que faltan.
    ''' </summary>
    Friend Function LeerTabla(ByVal Tabla As String, Optional ByVal CodElemento As Integer = -1, Optional ByVal aOrder As String = "") As DataTable
        Dim MiTabla As New DataTable
        Dim miSelect As String = "Select * from " & Tabla & " where CodEscenario=?"
        If CodElemento >= 0 Then miSelect &= " and " & ColumnaElemento(Tabla) & "=?"
        If aOrder <> "" Then miSelect &= " order by " & aOrder
        Dim miComando As New OleDbCommand(miSelect, MiConexion)
        miComando.Parameters.AddWithValue("CodEscenario", Escenario)
        If CodElemento >= 0 Then miComando.Parameters.AddWithValue("CodElemento", CodElemento)
        Try
            Dim miAdaptador As New OleDbDataAdapter(miComando)
            miAdaptador.Fill(MiTabla)
        Catch myError As OleDbException
        End Try
        Return MiTabla
    End Function

    ''' <summary>
    ''' Serie de datos de un elemento: las filas de la tabla con el TipoDato dado, en el escenario
    ''' actual, ordenadas por aOrden si se da. Trae la columna Valor.
    ''' </summary>
    Friend Function leerSeriDatos(ByVal Tabla As String, ByVal CodElemento As Integer, ByVal TipoDato As Integer, Optional ByVal aOrden As String = "") As DataTable
        Dim MiTabla As New DataTable
        Dim miSelect As String = "Select * from " & Tabla & " where CodEscenario=? and CodElemento=? and TipoDato=?"
        If aOrden <> "" Then miSelect &= " order by " & aOrden
        Dim miComando As New OleDbCommand(miSelect, MiConexion)
        miComando.Parameters.AddWithValue("CodEscenario", Escenario)
        miComando.Parameters.AddWithValue("CodElemento", CodElemento)
        miComando.Parameters.AddWithValue("TipoDato", TipoDato)
        Dim miAdaptador As New OleDbDataAdapter(miComando)
        miAdaptador.Fill(MiTabla)
        Return MiTabla
    End Function

    ''' <summary>
    ''' El tipo 100 lee IndicAlarma; 10, 110 y 55 eligen grupos de tipos; los demás códigos el tipo
    ''' exacto. Ordenado por NumUser, y para 55 antes por tipo. Un aCodElemD > 0 con el tipo 40 da
    ''' las tomas de esa demanda; sin él, las tomas de todas las demandas, en el orden de estas.
    ''' </summary>
    Friend Function leerTipoEnTAuxEscElem(ByVal codTipo As Integer, Optional ByVal aCodElemD As Integer = -1) As DataTable
        Dim dt As New DataTable
        Dim miSelect As String
        Dim miComando As OleDbCommand

        If codTipo = 100 Then
            miSelect = "SELECT * FROM IndicAlarma WHERE CodEscenario=? ORDER BY CodElemento"
            miComando = New OleDbCommand(miSelect, MiConexion)
            miComando.Parameters.AddWithValue("CodEscenario", Escenario)
        Else
            miSelect = "SELECT * FROM TAuxEscElem WHERE CodEscenario=?"
            Select Case codTipo
                Case 40
                    If aCodElemD > 0 Then
                        miSelect &= " AND CodTipoElem=40 AND NudoDestino=?"
                    Else
                        Dim dt2 As DataTable = leerTipoEnTAuxEscElem(30, -1)
                        dt = dt2.Clone
                        For Each rw2 As DataRow In dt2.Rows
                            For Each rw3 As DataRow In leerTipoEnTAuxEscElem(40, CInt(rw2.Item("CodElemento"))).Rows
                                dt.ImportRow(rw3)
                            Next
                        Next
                        Return dt
                    End If
                Case 110
                    miSelect &= " AND CodTipoElem>=110 AND CodTipoElem<=117"
                Case 10
                    miSelect &= " AND CodTipoElem>=10 AND CodTipoElem<=12"
                Case 55
                    miSelect &= " AND CodTipoElem>=50 AND CodTipoElem<=54 ORDER BY CodTipoElem,NumUser"
                Case Else
                    miSelect &= " AND CodTipoElem=?"
            End Select
            If codTipo <> 55 Then miSelect &= " ORDER BY NumUser"
            miComando = New OleDbCommand(miSelect, MiConexion)
            miComando.Parameters.AddWithValue("CodEscenario", Escenario)
            Select Case codTipo
                Case 40 : miComando.Parameters.AddWithValue("NudoDestino", aCodElemD)
                Case 110, 10, 55
                Case Else : miComando.Parameters.AddWithValue("CodTipoElem", codTipo)
            End Select
        End If
        Dim miAdaptador As New OleDbDataAdapter(miComando)
        miAdaptador.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Ejecuta la consulta. Con abEscenario = True se limita al escenario actual (se añade la
    ''' condición CodEscenario a su WHERE). Los errores llegan al que llama.
    ''' </summary>
    Friend Function dtConsultaBD(ByVal asSQL As String, ByVal abEscenario As Boolean) As DataTable
        Dim dt As New DataTable
        Dim miAdaptador As New OleDbDataAdapter(ComandoConsulta(asSQL, abEscenario))
        miAdaptador.Fill(dt)
        Return dt
    End Function

    ''' <summary>
    ''' Primer campo de la primera fila, o "" si la consulta falla, no da filas o el valor es nulo.
    ''' abEscenario como en dtConsultaBD.
    ''' </summary>
    Friend Function sConsultaBD(ByVal asSQL As String, ByVal abEscenario As Boolean) As String
        Try
            Return CStr(dtConsultaBD(asSQL, abEscenario).Rows(0).Item(0))
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Ejecuta una sentencia en su propia conexión. Devuelve False si falla la sentencia; si no se
    ''' puede abrir la conexión, el error llega al que llama.
    ''' </summary>
    Friend Function EjecutaComando(ByVal asSentencia As String) As Boolean
        Using conex As OleDbConnection = New OleDbConnection(MiConexion.ConnectionString)
            conex.Open()
            Try
                Dim comando As New OleDbCommand(asSentencia, conex)
                comando.ExecuteNonQuery()
            Catch
                Return False
            End Try
            conex.Close()
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Columna con el código del elemento: las tablas de calidad (MC_) lo guardan en el código de
    ''' origen.
    ''' </summary>
    Private Function ColumnaElemento(ByVal Tabla As String) As String
        Select Case Tabla.ToUpperInvariant
            Case "MC_CONDINICIAL", "MC_DEPURACION"
                Return "codOrigen"
            Case "MC_DGEMBALSES", "MC_DGCONDUCCIONES", "MC_TEMPERATURA", "MC_OXIGENODISUELTO", "MC_CTMT1ORDEN"
                Return "gtCodOrigen"
            Case Else
                Return "CodElemento"
        End Select
    End Function

    ''' <summary>
    ''' Orden de la consulta; con abEscenario añade "CodEscenario=?" a su WHERE (o lo crea), antes
    ''' de un ORDER BY si lo hay.
    ''' </summary>
    Private Function ComandoConsulta(ByVal asSQL As String, ByVal abEscenario As Boolean) As OleDbCommand
        Dim lsSQL As String = asSQL
        If abEscenario Then
            Dim lsFiltro As String = IIf(lsSQL.IndexOf(" where ", StringComparison.OrdinalIgnoreCase) >= 0, " and CodEscenario=?", " where CodEscenario=?")
            Dim liOrden As Integer = lsSQL.IndexOf(" order by ", StringComparison.OrdinalIgnoreCase)
            If liOrden >= 0 Then
                lsSQL = lsSQL.Substring(0, liOrden) & lsFiltro & lsSQL.Substring(liOrden)
            Else
                lsSQL &= lsFiltro
            End If
        End If
        Dim miComando As New OleDbCommand(lsSQL, MiConexion)
        If abEscenario Then miComando.Parameters.AddWithValue("CodEscenario", Escenario)
        Return miComando
    End Function

End Class
