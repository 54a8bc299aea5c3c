Partial Public Class Data

#Region " Capas GIS "

    ''' <summary>
    ''' Capas GIS del escenario, en su orden.
    ''' </summary>
    Public Function DameGisCapas() As AQTDataSet.GisCapasDataTable
        Return LlenarTabla(New AQTDataSet.GisCapasDataTable, "SELECT Id, CodEscenario, Capa, Shapefile, Grupo, Orden, CodArea, CodTipoMasa, CampoID, CampoEtiqueta FROM GisCapas WHERE CodEscenario = ? ORDER BY Orden, Id", m_praCodEscenario)
    End Function

    ''' <summary>
    ''' Una capa por su Id, o Nothing si no está registrada.
    ''' </summary>
    Public Function DameGisCapa(ByVal IdCapa As Integer) As AQTDataSet.GisCapasRow
        Dim tbl As AQTDataSet.GisCapasDataTable = LlenarTabla(New AQTDataSet.GisCapasDataTable, "SELECT Id, CodEscenario, Capa, Shapefile, Grupo, Orden, CodArea, CodTipoMasa, CampoID, CampoEtiqueta FROM GisCapas WHERE Id = ?", IdCapa)
        If tbl.Rows.Count = 0 Then Return Nothing
        Return tbl(0)
    End Function

    ''' <summary>
    ''' Guarda las capas; las nuevas reciben su Id de la base de datos.
    ''' </summary>
    Function UpdateGisCapas(ByVal elem As AQTDataSet.GisCapasDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "GisCapas", {"Id"}, "Id"))
    End Function

    ''' <summary>
    ''' Borra una capa y los vínculos de sus entidades con los elementos del esquema.
    ''' </summary>
    Function BorrarCapa(ByVal IdCapa As Integer) As Boolean
        Try
            EjecutarSql("DELETE FROM GistoSimGes WHERE CodEscenario = ? AND IdCapa = ?", m_praCodEscenario, IdCapa)
            EjecutarSql("DELETE FROM GisCapas WHERE Id = ?", IdCapa)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Funciones que puede tener una capa (TAuxFuncionesCapa).
    ''' </summary>
    Public Function DameGisFuncionesCapa() As AQTDataSet.TAuxFuncionesCapaDataTable
        Return LlenarTabla(New AQTDataSet.TAuxFuncionesCapaDataTable, "SELECT CodFuncion, Funcion FROM TAuxFuncionesCapa ORDER BY CodFuncion")
    End Function

    ''' <summary>
    ''' Vínculos de las entidades de una capa con los elementos del esquema.
    ''' </summary>
    Public Function DameGis2SimGes(ByVal IdCapa As Integer) As AQTDataSet.GistoSimGesDataTable
        Return LlenarTabla(New AQTDataSet.GistoSimGesDataTable, "SELECT CodEscenario, IdGis, IdCapa, CodElem, CodTipoElem, Area, Etiqueta FROM GistoSimGes WHERE CodEscenario = ? AND IdCapa = ? ORDER BY IdGis", m_praCodEscenario, IdCapa)
    End Function

    Function UpdateGis2SimGes(ByVal elem As AQTDataSet.GistoSimGesDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "GistoSimGes"))
    End Function

    ''' <summary>
    ''' Código del elemento vinculado a la entidad IdGis de la capa, o Nothing si no lo tiene.
    ''' </summary>
    Public Function DameCodElemDesdeGis(ByVal IdGis As String, ByVal IdCapa As Integer) As Integer?
        Dim tbl As DataTable = LlenarTabla(New DataTable, "SELECT CodElem FROM GistoSimGes WHERE CodEscenario = ? AND IdCapa = ? AND IdGis = ?", m_praCodEscenario, IdCapa, IdGis)
        If tbl.Rows.Count = 0 OrElse IsDBNull(tbl.Rows(0)(0)) Then Return Nothing
        Return CInt(tbl.Rows(0)(0))
    End Function

#End Region

#Region " Coordenadas GIS "

    ''' <summary>
    ''' Desplazamiento y escala de las coordenadas GIS del escenario (una fila como mucho).
    ''' </summary>
    Public Function DameGisCoordenadas() As AQTDataSet.GISCoordenadasDataTable
        Return LlenarTabla(New AQTDataSet.GISCoordenadasDataTable, "SELECT CodEscenario, SumaX, SumaY, multX, multY FROM GISCoordenadas WHERE CodEscenario = ?", m_praCodEscenario)
    End Function

    Public Function NewGis_CoordenadasRow(ByVal SumaX As Double, ByVal SumaY As Double, ByVal multX As Double, ByVal multY As Double) As Boolean
        Try
            EjecutarSql("INSERT INTO GISCoordenadas (CodEscenario, SumaX, SumaY, multX, multY) VALUES (?, ?, ?, ?, ?)", m_praCodEscenario, SumaX, SumaY, multX, multY)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    Function UpdateGisCoordenadas(ByVal elem As AQTDataSet.GISCoordenadasRow) As Boolean
        Return Guardar(Sub() GuardarFilas({elem}, "GISCoordenadas"))
    End Function

#End Region

#Region " Posición de los elementos "

    Private Const ColumnasGisElementos As String = "CodEscenario, CodElemento, X, Y, NombrePosX, NombrePosY, Color, TextoGiro, NombreTamanyo, Tamanyo, VerNombre, ColorLinea, ConecSec1, ConecSec2, NomTamRelativo, EtiquetaMovida"

    ''' <summary>
    ''' Posición y aspecto de todos los elementos del escenario.
    ''' </summary>
    Public Function DameGis_Elementos() As AQTDataSet.GIS_ElementosDataTable
        Return LlenarTabla(New AQTDataSet.GIS_ElementosDataTable, "SELECT " & ColumnasGisElementos & " FROM GIS_Elementos WHERE CodEscenario = ? ORDER BY CodElemento", m_praCodEscenario)
    End Function

    ''' <summary>
    ''' Posición y aspecto de un elemento (una fila, o ninguna si no está dibujado).
    ''' </summary>
    Public Function DameGis_Elemento(ByVal CodElemento As Integer) As AQTDataSet.GIS_ElementosDataTable
        Return LlenarTabla(New AQTDataSet.GIS_ElementosDataTable, "SELECT " & ColumnasGisElementos & " FROM GIS_Elementos WHERE CodEscenario = ? AND CodElemento = ?", m_praCodEscenario, CodElemento)
    End Function

    ''' <summary>
    ''' Inserta la posición y el aspecto de un elemento: coordenadas, posición relativa del nombre,
    ''' colores, giro y tamaño del texto, tamaño del icono, si se ve el nombre, si la etiqueta se ha
    ''' movido, las dos conexiones secundarias y si el tamaño del nombre es relativo.
    ''' </summary>
    Public Function NewGis_ElementosRow(ByVal CodElemento As Integer, ByVal X As Double, ByVal Y As Double, _
                                        ByVal NombrePosX As Double, ByVal NombrePosY As Double, ByVal Color As Integer, _
                                        ByVal TextoGiro As Single, ByVal NombreTamanyo As Single, ByVal Tamanyo As Integer, _
                                        ByVal VerNombre As Boolean, ByVal ColorLinea As Integer, ByVal EtiquetaMovida As Boolean, _
                                        ByVal ConecSec1 As Integer, ByVal ConecSec2 As Integer, ByVal NomTamRelativo As Boolean) As Boolean
        Try
            EjecutarSql("INSERT INTO GIS_Elementos (" & ColumnasGisElementos & ") VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
                        m_praCodEscenario, CodElemento, X, Y, NombrePosX, NombrePosY, Color, TextoGiro, NombreTamanyo, Tamanyo, _
                        VerNombre, ColorLinea, ConecSec1, ConecSec2, NomTamRelativo, EtiquetaMovida)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    Function BorrarGIS_ElementosByCodElem(ByVal CodElemento As Integer) As Boolean
        Try
            EjecutarSql("DELETE FROM GIS_Elementos WHERE CodEscenario = ? AND CodElemento = ?", m_praCodEscenario, CodElemento)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Vértices de los trazados de todos los elementos del escenario (Trazado 1 y 2), en orden.
    ''' </summary>
    Public Function DameGis_Puntos() As AQTDataSet.GIS_PuntosDataTable
        Return LlenarTabla(New AQTDataSet.GIS_PuntosDataTable, "SELECT CodEscenario, CodElemento, X, Y, Orden, Trazado FROM GIS_Puntos WHERE CodEscenario = ? ORDER BY CodElemento, Trazado, Orden", m_praCodEscenario)
    End Function

    ''' <summary>
    ''' Vértices de los trazados de un elemento, en orden.
    ''' </summary>
    Public Function DameGis_PuntosElemento(ByVal CodElemento As Integer) As AQTDataSet.GIS_PuntosDataTable
        Return LlenarTabla(New AQTDataSet.GIS_PuntosDataTable, "SELECT CodEscenario, CodElemento, X, Y, Orden, Trazado FROM GIS_Puntos WHERE CodEscenario = ? AND CodElemento = ? ORDER BY Trazado, Orden", m_praCodEscenario, CodElemento)
    End Function

    Public Function NewGis_PuntosRow(ByVal CodElemento As Integer, ByVal X As Double, ByVal Y As Double, ByVal Orden As Integer, ByVal Trazado As Integer) As Boolean
        Try
            EjecutarSql("INSERT INTO GIS_Puntos (CodEscenario, CodElemento, X, Y, Orden, Trazado) VALUES (?, ?, ?, ?, ?, ?)", m_praCodEscenario, CodElemento, X, Y, Orden, Trazado)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    Function UpdateGIS_PuntosRow(ByVal elem As AQTDataSet.GIS_PuntosRow) As Boolean
        Return Guardar(Sub() GuardarFilas({elem}, "GIS_Puntos"))
    End Function

    Function BorrarGIS_PuntosByCodElem(ByVal CodElemento As Integer) As Boolean
        Try
            EjecutarSql("DELETE FROM GIS_Puntos WHERE CodEscenario = ? AND CodElemento = ?", m_praCodEscenario, CodElemento)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

#End Region

End Class
