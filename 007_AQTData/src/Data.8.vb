Partial Public Class Data

#Region " Series mensuales de aportaciones "

    ''' <summary>
    ''' Serie mensual media (TAuxMensualMedio) de un elemento y un tipo de dato: 202 la aportación,
    ''' 1000 + IdCont la calidad y 2000 + IdCont los tóxicos. Los meses que faltan se añaden con
    ''' valor 0 como filas nuevas, para que el editor muestre siempre los doce.
    ''' </summary>
    Public Function DameAportacionMedio(ByVal CodElemento As Integer, ByVal TipoDato As Integer) As AQTDataSet.TAuxMensualMedioDataTable
        Dim tbl As AQTDataSet.TAuxMensualMedioDataTable = DameMensualMedio(CodElemento, TipoDato)
        For mes As Integer = 1 To 12
            If tbl.Select("Mes = " & mes.ToString).Length = 0 Then
                Dim fila As DataRow = tbl.NewRow
                fila("Mes") = mes
                fila("Valor") = 0
                fila("TipoDato") = TipoDato
                fila("CodElemento") = CodElemento
                fila("CodEscenario") = m_praCodEscenario
                tbl.Rows.Add(fila)
            End If
        Next
        Return tbl
    End Function

    ''' <summary>
    ''' Serie mensual histórica (TAuxMensualHistor) de un elemento y un tipo de dato, por año y mes.
    ''' </summary>
    Public Function DameAportacionHisto(ByVal CodElemento As Integer, ByVal TipoDato As Integer) As AQTDataSet.TAuxMensualHistorDataTable
        Return LlenarTabla(New AQTDataSet.TAuxMensualHistorDataTable, "SELECT Annio, Mes, Valor, TipoDato, CodElemento, CodEscenario FROM TAuxMensualHistor WHERE CodEscenario = ? AND CodElemento = ? AND TipoDato = ? ORDER BY Annio, Mes", m_praCodEscenario, CodElemento, TipoDato)
    End Function

    ''' <summary>
    ''' Serie media de un tipo de dato en una fila: claves, Total y un valor por mes.
    ''' </summary>
    Public Function DameAportacionMedioPivot(ByVal CodElemento As Integer, ByVal TipoDato As Integer) As AQTDataSet.AportacionMediaDataTable
        Return dtaApoMediaPivot.GetData(m_praCodEscenario, CodElemento, TipoDato)
    End Function

    ''' <summary>
    ''' Serie histórica de un tipo de dato: una fila por año con Total y un valor por mes.
    ''' </summary>
    Public Function DameAportacionHistoPivot(ByVal CodElemento As Integer, ByVal TipoDato As Integer) As AQTDataSet.AportacionHistoricaDataTable
        Return dtaApoHistoPivot.GetData(m_praCodEscenario, CodElemento, TipoDato)
    End Function

    ''' <summary>
    ''' Series medias de todos los tipos de dato del elemento (una fila por TipoDato).
    ''' </summary>
    Public Function DameAportacionMedioPivotAll(ByVal CodElemento As Integer) As AQTDataSet.AportacionMediaDataTable
        Return dtaApoMediaPivot.GetDataByCodElemento(m_praCodEscenario, CodElemento)
    End Function

    ''' <summary>
    ''' Series históricas de todos los tipos de dato del elemento (una fila por TipoDato y año).
    ''' </summary>
    Public Function DameAportacionHistoPivotAll(ByVal CodElemento As Integer) As AQTDataSet.AportacionHistoricaDataTable
        Return dtaApoHistoPivot.GetDataByCodElemento(m_praCodEscenario, CodElemento)
    End Function

    ''' <summary>
    ''' Coste mensual por tramo de la conducción (TipoDato 220); sin filas si no se ha creado.
    ''' </summary>
    Public Function DameCosteTramoConduccion(ByVal CodElemento As Integer) As AQTDataSet.TAuxMensualMedioDataTable
        Return DameMensualMedio(CodElemento, 220)
    End Function

    Private Function DameMensualMedio(ByVal CodElemento As Integer, ByVal TipoDato As Integer) As AQTDataSet.TAuxMensualMedioDataTable
        Return LlenarTabla(New AQTDataSet.TAuxMensualMedioDataTable, "SELECT Mes, Valor, TipoDato, CodElemento, CodEscenario FROM TAuxMensualMedio WHERE CodEscenario = ? AND CodElemento = ? AND TipoDato = ? ORDER BY Mes", m_praCodEscenario, CodElemento, TipoDato)
    End Function

    ''' <summary>
    ''' Borra la serie mensual media de un elemento y un tipo de dato.
    ''' </summary>
    Function DeleteByCodElemMensualMedio(ByVal CodElem As Integer, ByVal TipoDato As Integer) As Boolean
        Try
            EjecutarSql("DELETE FROM TAuxMensualMedio WHERE CodEscenario = ? AND CodElemento = ? AND TipoDato = ?", m_praCodEscenario, CodElem, TipoDato)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

#End Region

#Region " Subcuencas (EvalHid) "

    ''' <summary>
    ''' Subcuenca nueva con los valores por defecto de EHDCuenca: modelo de precipitación-escorrentía
    ''' 1, sin modelo de nieve (-1), sin acuífero de destino, datos por archivo (3) y ajustes 1. Se
    ''' crean también sus tres columnas de series de EvalHid (precipitación 620, ETP 621 y
    ''' temperatura 622), sin columna asignada.
    ''' </summary>
    Public Function NewSubCuencaRow(ByVal CodElemento As Integer) As Boolean
        Try
            EjecutarSql("INSERT INTO EHDCuenca (CodEscenario, CodElemento, TipoModeloCca, TipoModeloNieve, AcuDest, AcuDestAE, Superficie, " & _
                        "FuenteDatosPre, FuenteDatosETP, FuenteDatosTem, AjustPre, AjustETP, AjustTem, ResultParciales) " & _
                        "VALUES (?, ?, 1, -1, -1, -1, 0, 3, 3, 3, 1, 1, 1, ?)", m_praCodEscenario, CodElemento, False)
            For Each tipo As Integer In {620, 621, 622}
                EjecutarSql("INSERT INTO TAuxArchivos (CodDato, Columna, Titulo, TipoDato, CodEscenario) VALUES (?, 0, '', ?, ?)", CodElemento, tipo, m_praCodEscenario)
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    Public Function DameSubCuencaRow(ByVal CodElemento As Integer) As AqtEvalHidDataSet.EHDCuencaRow
        Dim tbl As AqtEvalHidDataSet.EHDCuencaDataTable = dtaEHDCuenca.GetDataByCodElemento(m_praCodEscenario, CodElemento)
        If tbl.Rows.Count = 0 Then Return Nothing
        Return tbl(0)
    End Function

    ''' <summary>
    ''' Parámetros de la subcuenca para todos los modelos. Los que la subcuenca aún no tiene se
    ''' añaden, como filas nuevas, con su valor por defecto de EHDValores0 (los códigos mayores que
    ''' 100 son parámetros), de modo que al cambiar de modelo ya están y se guardan con la
    ''' subcuenca.
    ''' </summary>
    Public Function DameSubCuencaParametros(ByVal CodElemento As Integer) As AqtEvalHidDataSet.EHDParametrosDataTable
        Dim tbl As AqtEvalHidDataSet.EHDParametrosDataTable = dtaEHDParametros.GetDataByCodElemento(m_praCodEscenario, CodElemento)
        CompletarValoresEHD(tbl, CodElemento, "CodPar", True)
        Return tbl
    End Function

    ''' <summary>
    ''' Variables de estado de la subcuenca para todos los modelos, completadas como los
    ''' parámetros con los códigos menores que 100 de EHDValores0.
    ''' </summary>
    Public Function DameSubCuencaVarEstado(ByVal CodElemento As Integer) As AqtEvalHidDataSet.EHDVarEstadoDataTable
        Dim tbl As AqtEvalHidDataSet.EHDVarEstadoDataTable = dtaEHDVarEstado.GetDataByCodElemento(m_praCodEscenario, CodElemento)
        CompletarValoresEHD(tbl, CodElemento, "CodVar", False)
        Return tbl
    End Function

    Private Sub CompletarValoresEHD(ByVal tbl As DataTable, ByVal CodElemento As Integer, ByVal ColumnaCodigo As String, ByVal Parametros As Boolean)
        Dim existentes As New HashSet(Of Integer)
        For Each fila As DataRow In tbl.Rows
            existentes.Add(CInt(fila(ColumnaCodigo)))
        Next
        For Each v As AqtEvalHidDataSet.EHDValores0Row In dtaEHDValores0.GetData()
            Dim esParametro As Boolean = v.CodParVar > 100
            Dim esVariable As Boolean = v.CodParVar < 100
            If (Parametros AndAlso Not esParametro) OrElse (Not Parametros AndAlso Not esVariable) Then Continue For
            If existentes.Contains(v.CodParVar) Then Continue For
            Dim fila As DataRow = tbl.NewRow
            fila("CodEscenario") = m_praCodEscenario
            fila("CodElemento") = CodElemento
            fila("codModelo") = v.CodModelo
            fila(ColumnaCodigo) = v.CodParVar
            fila("Valor") = If(v.IsValor0Null, 0, v.Valor0)
            tbl.Rows.Add(fila)
            existentes.Add(v.CodParVar)
        Next
    End Sub

    ''' <summary>
    ''' Columnas de las series de EvalHid de la subcuenca (TAuxArchivos, tipos 620 a 622).
    ''' </summary>
    Public Function DameSubCuencaArchivos(ByVal CodElemento As Integer) As AQTDataSet.AportacionArchivoDataTable
        Return LlenarTabla(New AQTDataSet.AportacionArchivoDataTable, "SELECT CodDato, Columna, Titulo, TipoDato, CodEscenario FROM TAuxArchivos WHERE CodEscenario = ? AND CodDato = ? AND TipoDato IN (620, 621, 622) ORDER BY TipoDato", m_praCodEscenario, CodElemento)
    End Function

    ''' <summary>
    ''' Todos los modelos de EvalHid, por código.
    ''' </summary>
    Public Function DameListaEHDModelos() As List(Of EHDModelos)
        Return (From m As AqtEvalHidDataSet.EHDModelosRow In dtaEHDModelos.GetData()
                Select New EHDModelos(m.CodModelo, If(m.IsNombreNull, "", m.Nombre))).ToList
    End Function

    ''' <summary>
    ''' Modelos de precipitación-escorrentía (códigos menores que 20). CodModelo = -1 los da
    ''' todos; otro valor, sólo ese modelo.
    ''' </summary>
    Public Function DameListaEHDModelosCca(ByVal CodModelo As Integer) As List(Of EHDModelos)
        Return DameListaEHDModelos().Where(Function(m) m.CodModelo < 20 AndAlso (CodModelo = -1 OrElse m.CodModelo = CodModelo)).ToList
    End Function

    ''' <summary>
    ''' Modelos de nieve (códigos de 20 en adelante). Con CodModelo = -1 se dan todos, precedidos
    ''' de Ninguno con código -1, el valor de TipoModeloNieve de las subcuencas sin nieve; con otro
    ''' valor, sólo ese modelo.
    ''' </summary>
    Public Function DameListaEHDModelosNieve(ByVal CodModelo As Integer) As List(Of EHDModelos)
        Dim lista As List(Of EHDModelos) = DameListaEHDModelos().Where(Function(m) m.CodModelo >= 20 AndAlso (CodModelo = -1 OrElse m.CodModelo = CodModelo)).ToList
        If CodModelo = -1 Then lista.Insert(0, New EHDModelos(-1, My.Resources.itemNinguno))
        Return lista
    End Function

#End Region

End Class
