Partial Public Class Data

    ''' <summary>
    ''' Columnas de TAuxEscElem que leen las listas de elementos.
    ''' </summary>
    Private Const ColumnasEscElem As String = "CodEscenario, CodElemento, CodTipoElem, NomElem, NudoOrigen, NudoDestino, NumUser, RefExterna"

#Region " Filas de un elemento "

    ''' <summary>
    ''' Lee en la tabla tipada la fila del elemento en el escenario abierto y la devuelve; sin fila
    ''' devuelve Nothing. La tabla queda con esa única fila.
    ''' </summary>
    Private Function FilaDeElemento(Of T As DataTable)(ByVal tabla As T, ByVal tablaBD As String, ByVal CodElemento As Integer) As DataRow
        LlenarTabla(tabla, "SELECT * FROM " & tablaBD & " WHERE CodEscenario = ? AND CodElemento = ?", m_praCodEscenario, CodElemento)
        If tabla.Rows.Count = 0 Then Return Nothing
        Return tabla.Rows(0)
    End Function

    ''' <summary>
    ''' Fila del elemento en TAuxEscElem. Su tabla contiene sólo esa fila, así que Modelo puede
    ''' cargar el elemento a partir de DameEscElemRow(cod).Table.
    ''' </summary>
    Public Function DameEscElemRow(ByVal CodElemento As Integer) As AQTDataSet.TAuxEscElemRow
        Dim tbl As New AQTDataSet.TAuxEscElemDataTable
        LlenarTabla(tbl, "SELECT " & ColumnasEscElem & " FROM TAuxEscElem WHERE CodEscenario = ? AND CodElemento = ?", m_praCodEscenario, CodElemento)
        If tbl.Rows.Count = 0 Then Return Nothing
        Return tbl(0)
    End Function

    Public Function DameAcuiferoRow(ByVal CodElemento As Integer) As AQTDataSet.AcuiferosRow
        Return FilaDeElemento(New AQTDataSet.AcuiferosDataTable, "Acuiferos", CodElemento)
    End Function

    Public Function DameAportacionRow(ByVal CodElemento As Integer) As AQTDataSet.AportacionRow
        Return FilaDeElemento(New AQTDataSet.AportacionDataTable, "Aportacion", CodElemento)
    End Function

    ''' <summary>
    ''' Fila del archivo de aportaciones del elemento (TAuxArchivos con TipoDato 202): la columna
    ''' del archivo de aportaciones que le corresponde.
    ''' </summary>
    Public Function DameAportacionArchivoRow(ByVal CodElemento As Integer) As AQTDataSet.AportacionArchivoRow
        Dim tbl As New AQTDataSet.AportacionArchivoDataTable
        LlenarTabla(tbl, "SELECT CodDato, Columna, Titulo, TipoDato, CodEscenario FROM TAuxArchivos WHERE CodEscenario = ? AND CodDato = ? AND TipoDato = 202", m_praCodEscenario, CodElemento)
        If tbl.Rows.Count = 0 Then Return Nothing
        Return tbl(0)
    End Function

    Public Function DameBombeosRow(ByVal CodElemento As Integer) As AQTDataSet.BombeosAdicRow
        Return FilaDeElemento(New AQTDataSet.BombeosAdicDataTable, "BombeosAdic", CodElemento)
    End Function

    Public Function DameCentralHidroRow(ByVal CodElemento As Integer) As AQTDataSet.CentralHidroRow
        Return FilaDeElemento(New AQTDataSet.CentralHidroDataTable, "CentralHidro", CodElemento)
    End Function

    Public Function DameConduccionRow(ByVal CodElemento As Integer) As AQTDataSet.ConduccionesRow
        Return FilaDeElemento(New AQTDataSet.ConduccionesDataTable, "Conducciones", CodElemento)
    End Function

    Public Function DameDemandaRow(ByVal CodElemento As Integer) As AQTDataSet.DemandaConsRow
        Return FilaDeElemento(New AQTDataSet.DemandaConsDataTable, "DemandaCons", CodElemento)
    End Function

    Public Function DameEmbalseRow(ByVal CodElemento As Integer) As AQTDataSet.EmbalsesRow
        Return FilaDeElemento(New AQTDataSet.EmbalsesDataTable, "Embalses", CodElemento)
    End Function

    Public Function DameRecargaRow(ByVal CodElemento As Integer) As AQTDataSet.RecargaArtifRow
        Return FilaDeElemento(New AQTDataSet.RecargaArtifDataTable, "RecargaArtif", CodElemento)
    End Function

    Public Function DameTomaRow(ByVal CodElemento As Integer) As AQTDataSet.TomaDemandaRow
        Return FilaDeElemento(New AQTDataSet.TomaDemandaDataTable, "TomaDemanda", CodElemento)
    End Function

    ''' <summary>
    ''' Nombre del elemento, o una cadena vacía si no está en el escenario.
    ''' </summary>
    Public Function DameNombreElemento(ByVal CodElemento As Integer) As String
        Dim fila As AQTDataSet.TAuxEscElemRow = DameEscElemRow(CodElemento)
        If fila Is Nothing OrElse fila.IsNomElemNull Then Return ""
        Return fila.NomElem
    End Function

    ''' <summary>
    ''' Tipo (CodTipoElem) del elemento; No_Asignado si no está en el escenario.
    ''' </summary>
    Public Function DameTipoElemento(ByVal CodElemento As Integer) As TipoElemento
        Dim tipo As Object = dtaEscElem.TipoElemento(m_praCodEscenario, CodElemento)
        If tipo Is Nothing OrElse IsDBNull(tipo) Then Return TipoElemento.No_Asignado
        Return CType(CInt(tipo), TipoElemento)
    End Function

    ''' <summary>
    ''' Reduce un código de tipo a su tipo básico, el que comparten todas sus variantes: los nudos
    ''' a Nudo, las conducciones 1 a 5 a Conduccion1, los acuíferos 110 a 117 a Acuifero, las
    ''' aportaciones de embalse y de evaporación a Aportacion. Los demás códigos no cambian.
    ''' </summary>
    Public Function NormalizarTipoElemento(ByVal Tipo As Integer) As TipoElemento
        Select Case Tipo
            Case TipoElemento.Nudo, TipoElemento.NudoConfluencia
                Return TipoElemento.Nudo
            Case TipoElemento.Aportacion, TipoElemento.teAportacionesEmbalse, TipoElemento.teTasaEvaporaciónEmbalse
                Return TipoElemento.Aportacion
            Case TipoElemento.Conduccion1 To TipoElemento.Conduccion5
                Return TipoElemento.Conduccion1
            Case TipoElemento.Acuifero To TipoElemento.AcuiferoAbierto1EV
                Return TipoElemento.Acuifero
            Case Else
                Return CType(Tipo, TipoElemento)
        End Select
    End Function

#End Region

#Region " Listas de elementos "

    ''' <summary>
    ''' Elementos del escenario de los tipos dados, por nombre. Los códigos son constantes del
    ''' programa, no datos del usuario.
    ''' </summary>
    Private Function ListaEscElemDeTipos(ByVal Tipos As String) As AQTDataSet.TAuxEscElemDataTable
        Return LlenarTabla(New AQTDataSet.TAuxEscElemDataTable, "SELECT " & ColumnasEscElem & " FROM TAuxEscElem WHERE CodEscenario = ? AND CodTipoElem IN (" & Tipos & ") ORDER BY NomElem", m_praCodEscenario)
    End Function

    ''' <summary>
    ''' Pone al principio de la lista una fila que no es un elemento (Ninguno, Por determinar…) con
    ''' el código que usan los datos para esa opción, para que las listas desplegables la muestren.
    ''' La fila queda aceptada: no es un cambio que haya que guardar.
    ''' </summary>
    Private Sub InsertarOpcion(ByVal tabla As AQTDataSet.TAuxEscElemDataTable, ByVal Posicion As Integer, ByVal Codigo As Integer, ByVal Nombre As String)
        Dim fila As AQTDataSet.TAuxEscElemRow = tabla.NewTAuxEscElemRow
        fila.CodEscenario = m_praCodEscenario
        fila.CodElemento = Codigo
        fila.CodTipoElem = 0
        fila.NomElem = Nombre
        fila.NudoOrigen = 0
        fila.NudoDestino = 0
        fila.NumUser = 0
        fila.RefExterna = ""
        tabla.Rows.InsertAt(fila, Posicion)
        fila.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Acuíferos del escenario (tipos 110 a 117), precedidos de Ninguno (-1) y Por determinar (-2).
    ''' </summary>
    Public Function DameListaAcuiferos() As AQTDataSet.TAuxEscElemDataTable
        Dim tbl As AQTDataSet.TAuxEscElemDataTable = ListaEscElemDeTipos("110, 111, 112, 113, 114, 115, 116, 117")
        InsertarOpcion(tbl, 0, -1, My.Resources.itemNinguno)
        InsertarOpcion(tbl, 1, -2, My.Resources.itemPorDeterminar)
        Return tbl
    End Function

    ''' <summary>
    ''' Nudos y embalses del escenario, destinos posibles de los vertidos, precedidos de Ninguno.
    ''' </summary>
    Public Function DameListaNudosEmbalses() As AQTDataSet.TAuxEscElemDataTable
        Dim tbl As AQTDataSet.TAuxEscElemDataTable = ListaEscElemDeTipos("10, 11, 12")
        InsertarOpcion(tbl, 0, -1, My.Resources.itemNinguno)
        Return tbl
    End Function

    ''' <summary>
    ''' Embalses del escenario, precedidos de Ninguno (-1) y Por determinar (-2, el valor con el que
    ''' se crean las centrales).
    ''' </summary>
    Public Function DameListaEmbalses() As AQTDataSet.TAuxEscElemDataTable
        Dim tbl As AQTDataSet.TAuxEscElemDataTable = ListaEscElemDeTipos("12")
        InsertarOpcion(tbl, 0, -1, My.Resources.itemNinguno)
        InsertarOpcion(tbl, 1, -2, My.Resources.itemPorDeterminar)
        Return tbl
    End Function

    ''' <summary>
    ''' Retornos del escenario, precedidos de Sin asignar (-1).
    ''' </summary>
    Public Function DameListaRetornos() As AQTDataSet.TAuxEscElemDataTable
        Dim tbl As AQTDataSet.TAuxEscElemDataTable = ListaEscElemDeTipos("90")
        InsertarOpcion(tbl, 0, -1, My.Resources.itemSinAsignar)
        Return tbl
    End Function

    ''' <summary>
    ''' Aportaciones del escenario (tipo 20), sin opciones añadidas.
    ''' </summary>
    Public Function DameListaAportaciones() As AQTDataSet.TAuxEscElemDataTable
        Return ListaEscElemDeTipos("20")
    End Function

    ''' <summary>
    ''' Embalses y aportaciones del escenario: los elementos sobre los que se calculan los
    ''' indicadores de alarma.
    ''' </summary>
    Public Function DameListaEmbalsesAportaciones() As AQTDataSet.TAuxEscElemDataTable
        Return ListaEscElemDeTipos("12, 20")
    End Function

    ''' <summary>
    ''' Aportaciones a las que pueden verter las subcuencas, precedidas de Sin especificar (-1),
    ''' que deja ver las subcuencas de todas.
    ''' </summary>
    Public Function DameFilasAportaciones() As List(Of AQTDataSet.TAuxEscElemRow)
        Dim tbl As AQTDataSet.TAuxEscElemDataTable = ListaEscElemDeTipos("20")
        InsertarOpcion(tbl, 0, -1, My.Resources.itemSinEspecificar)
        Return tbl.ToList
    End Function

#End Region

#Region " Elementos con relaciones secundarias "

    ''' <summary>
    ''' Embalses que vierten a otro elemento o infiltran a un acuífero.
    ''' </summary>
    Public Function DameEmbalsesConSecundarias() As AQTDataSet.EmbalsesDataTable
        Return LlenarTabla(New AQTDataSet.EmbalsesDataTable, "SELECT * FROM Embalses WHERE CodEscenario = ? AND (pNVertidos > 0 OR pCodAcuifInfilt > 0) ORDER BY CodElemento", m_praCodEscenario)
    End Function

    ''' <summary>
    ''' Demandas que bombean de un acuífero o lo recargan.
    ''' </summary>
    Public Function DameDemandasConSecundarias() As AQTDataSet.DemandaConsDataTable
        Return LlenarTabla(New AQTDataSet.DemandaConsDataTable, "SELECT * FROM DemandaCons WHERE CodEscenario = ? AND (pAcuBombeo > 0 OR pAcuRecarga > 0) ORDER BY CodElemento", m_praCodEscenario)
    End Function

    ''' <summary>
    ''' Tomas con elemento de retorno.
    ''' </summary>
    Public Function DameTomasConSecundarias() As AQTDataSet.TomaDemandaDataTable
        Return LlenarTabla(New AQTDataSet.TomaDemandaDataTable, "SELECT * FROM TomaDemanda WHERE CodEscenario = ? AND pElemRetorno > 0 ORDER BY CodElemento", m_praCodEscenario)
    End Function

    ''' <summary>
    ''' Centrales a pie de embalse.
    ''' </summary>
    Public Function DameCentralesConSecundarias() As AQTDataSet.CentralHidroDataTable
        Return LlenarTabla(New AQTDataSet.CentralHidroDataTable, "SELECT * FROM CentralHidro WHERE CodEscenario = ? AND pCodEmbalsePie > 0 ORDER BY CodElemento", m_praCodEscenario)
    End Function

    ''' <summary>
    ''' Conducciones que infiltran a un acuífero.
    ''' </summary>
    Public Function DameConduccionesConSecundarias() As AQTDataSet.ConduccionesDataTable
        Return LlenarTabla(New AQTDataSet.ConduccionesDataTable, "SELECT * FROM Conducciones WHERE CodEscenario = ? AND pCodAcuifInfilt > 0 ORDER BY CodElemento", m_praCodEscenario)
    End Function

#End Region

#Region " Acuíferos "

    ''' <summary>
    ''' Acciones elementales de todos los acuíferos del escenario.
    ''' </summary>
    Public Function DameListaAccElem() As AQTDataSet.TAuxAccElemDataTable
        Return LlenarTabla(New AQTDataSet.TAuxAccElemDataTable, "SELECT CodEscenario, CodAcu, CODAcElem, NOMBRE, TipoAE, XG, YG, Lx, Ly FROM TAuxAccElem WHERE CodEscenario = ? ORDER BY CodAcu, CODAcElem", m_praCodEscenario)
    End Function

    ''' <summary>
    ''' Acciones elementales de un acuífero.
    ''' </summary>
    Public Function DameAccElem(ByVal CodElemento As Integer) As AQTDataSet.TAuxAccElemDataTable
        Return LlenarTabla(New AQTDataSet.TAuxAccElemDataTable, "SELECT CodEscenario, CodAcu, CODAcElem, NOMBRE, TipoAE, XG, YG, Lx, Ly FROM TAuxAccElem WHERE CodEscenario = ? AND CodAcu = ? ORDER BY CODAcElem", m_praCodEscenario, CodElemento)
    End Function

    ''' <summary>
    ''' Parámetros de control de todos los acuíferos del escenario.
    ''' </summary>
    Public Function DameListaParamControl() As AQTDataSet.TAuxParContDataTable
        Return LlenarTabla(New AQTDataSet.TAuxParContDataTable, "SELECT CodParCont, CodAcu, Nombre, CodEscenario FROM TAuxParCont WHERE CodEscenario = ? ORDER BY CodAcu, CodParCont", m_praCodEscenario)
    End Function

    ''' <summary>
    ''' Parámetros de control de un acuífero.
    ''' </summary>
    Public Function DameParamControl(ByVal CodElemento As Integer) As AQTDataSet.TAuxParContDataTable
        Return LlenarTabla(New AQTDataSet.TAuxParContDataTable, "SELECT CodParCont, CodAcu, Nombre, CodEscenario FROM TAuxParCont WHERE CodEscenario = ? AND CodAcu = ? ORDER BY CodParCont", m_praCodEscenario, CodElemento)
    End Function

    Public Function DameAcuifAEPozos(ByVal CodElemento As Integer) As AQTDataSet.AcuifAEPozosDataTable
        Return LlenarTabla(New AQTDataSet.AcuifAEPozosDataTable, "SELECT CodEscenario, CodAcu, CODAcElem, x, y, valor FROM AcuifAEPozos WHERE CodEscenario = ? AND CodAcu = ? ORDER BY CODAcElem", m_praCodEscenario, CodElemento)
    End Function

    Public Function DameAcuifAutovalores(ByVal CodElemento As Integer) As AQTDataSet.AcuifAutovaloresDataTable
        Return LlenarTabla(New AQTDataSet.AcuifAutovaloresDataTable, "SELECT CodEscenario, CodElemento, IndiceAutovalor, Valor FROM AcuifAutovalores WHERE CodEscenario = ? AND CodElemento = ? ORDER BY IndiceAutovalor", m_praCodEscenario, CodElemento)
    End Function

    Public Function DameAcuifEstadoInicial(ByVal CodElemento As Integer) As AQTDataSet.AcuifEstadoInicialDataTable
        Return LlenarTabla(New AQTDataSet.AcuifEstadoInicialDataTable, "SELECT CodEscenario, CodElemento, IndiceAutovalor, Valor FROM AcuifEstadoInicial WHERE CodEscenario = ? AND CodElemento = ? ORDER BY IndiceAutovalor", m_praCodEscenario, CodElemento)
    End Function

    ''' <summary>
    ''' Matriz de paso del acuífero: Indice2 = 0 la de las acciones elementales, 1 la de los
    ''' parámetros de control.
    ''' </summary>
    Public Function DameAcuifMatrizPaso(ByVal CodElemento As Integer, ByVal Indice2 As Integer) As AQTDataSet.AcuifMatrizdePasoDataTable
        Return LlenarTabla(New AQTDataSet.AcuifMatrizdePasoDataTable, "SELECT CodElemento, CodEscenario, CODAcElem, IndiceAutoValor, Valor, Indice2 FROM AcuifMatrizdePaso WHERE CodEscenario = ? AND CodElemento = ? AND Indice2 = ? ORDER BY CODAcElem, IndiceAutoValor", m_praCodEscenario, CodElemento, Indice2)
    End Function

    Function UpdateAcuiferoRow(ByVal elem As AQTDataSet.AcuiferosRow) As Boolean
        Return Guardar(Sub() GuardarFilas({elem}, "Acuiferos"))
    End Function

    Function UpdateAcuiferoAutovalores(ByVal elem As AQTDataSet.AcuifAutovaloresDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "AcuifAutovalores"))
    End Function

    Function UpdateAcuiferoEstadoInicial(ByVal elem As AQTDataSet.AcuifEstadoInicialDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "AcuifEstadoInicial"))
    End Function

    Function UpdateAcuiferoMatrizDePaso(ByVal elem As AQTDataSet.AcuifMatrizdePasoDataTable) As Boolean
        Return Guardar(Sub() If elem IsNot Nothing Then dtaAcuifMatrizPaso.Update(elem))
    End Function

    Function UpdateAcuiferoAccionesElementales(ByVal elem As AQTDataSet.TAuxAccElemDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "TAuxAccElem"))
    End Function

    Function UpdateAcuiferoParametrosControl(ByVal elem As AQTDataSet.TAuxParContDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "TAuxParCont"))
    End Function

    ''' <summary>
    ''' AcuifAEPozos no tiene clave, así que los pozos de cada acuífero de la tabla se reescriben
    ''' enteros: se borran los guardados y se insertan las filas que no están borradas.
    ''' </summary>
    Function UpdateAcuiferoAEPozos(ByVal elem As AQTDataSet.AcuifAEPozosDataTable) As Boolean
        Return Guardar(Sub()
                           If elem Is Nothing Then Exit Sub
                           Dim acuiferos As New List(Of Integer)
                           For Each fila As DataRow In elem.Rows
                               Dim version As DataRowVersion = If(fila.RowState = DataRowState.Deleted, DataRowVersion.Original, DataRowVersion.Current)
                               Dim acu As Integer = CInt(fila("CodAcu", version))
                               If Not acuiferos.Contains(acu) Then acuiferos.Add(acu)
                           Next
                           For Each acu As Integer In acuiferos
                               EjecutarSql("DELETE FROM AcuifAEPozos WHERE CodEscenario = ? AND CodAcu = ?", m_praCodEscenario, acu)
                           Next
                           For Each fila As AQTDataSet.AcuifAEPozosRow In elem.Rows
                               If fila.RowState = DataRowState.Deleted Then Continue For
                               EjecutarSql("INSERT INTO AcuifAEPozos (CodEscenario, CodAcu, CODAcElem, x, y, valor) VALUES (?, ?, ?, ?, ?, ?)", _
                                           m_praCodEscenario, fila("CodAcu"), fila("CODAcElem"), fila("x"), fila("y"), fila("valor"))
                           Next
                           elem.AcceptChanges()
                       End Sub)
    End Function

#End Region

#Region " Nuevos elementos "

    ''' <summary>
    ''' Doce filas mensuales (Mes 1 a 12) de TAuxMensualMedio para el elemento, todas con el mismo
    ''' valor. Es la serie inicial de los elementos nuevos.
    ''' </summary>
    Private Function NewTauxMensualMedio(ByVal CodElemento As Integer, ByVal TipoDato As Integer, ByVal Valor As Single) As Boolean
        Try
            For mes As Integer = 1 To 12
                EjecutarSql("INSERT INTO TAuxMensualMedio (Mes, Valor, TipoDato, CodElemento, CodEscenario) VALUES (?, ?, ?, ?, ?)", _
                            mes, Valor, TipoDato, CodElemento, m_praCodEscenario)
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Demanda nueva: sin acuífero de bombeo ni de recarga (-1), sin indicador de alarma y con los
    ''' criterios de garantía y niveles de OPTIGES por defecto.
    ''' </summary>
    Public Function NewDemandaRow(ByVal CodElemento As Integer) As Boolean
        Try
            EjecutarSql("INSERT INTO DemandaCons (CodElemento, CodEscenario, pAccElemBombeo, pParContBombeo, pAccElemRecarga, " & _
                        "aGC10A, aGC2A, aGC1A, aGFAFA, aGFAFM, aGFM, gtQMaxBombeo, gtCodDTM, gtValUmbPC, pAcuBombeo, pAcuRecarga, " & _
                        "RKCoefRestr, aGCUm, aGCU10a, OP_N1, OP_N2, OP_N3, OP_ElemRetorno, OP_CoefRetorno, OP_NPrioridad, gtIndAlarma, " & _
                        "OP_NivDemBom, OP_NpriBom) VALUES (?, ?, -1, -1, -1, 0, 0, 0, 0, 0, 0, 0, 0, 0, -1, -1, 0, 8, 10, 50, 70, 90, -1, 0, 1, -1, 0, 1)", _
                        CodElemento, m_praCodEscenario)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Demanda total mensual (TipoDato 214) del elemento nuevo, a cero.
    ''' </summary>
    Public Function NewDemandaTotal(ByVal CodElemento As Integer) As Boolean
        Return NewTauxMensualMedio(CodElemento, 214, 0)
    End Function

    ''' <summary>
    ''' Embalse nuevo: vacío, prioridad 1, sin nudo de vertidos, sin aportación asociada y sin
    ''' acuífero de infiltración.
    ''' </summary>
    Public Function NewEmbalseRow(ByVal CodElemento As Integer) As Boolean
        Try
            EjecutarSql("INSERT INTO Embalses (CodElemento, CodEscenario, aVInicial, CTApoHMA, gtNPrioridad, pAccElemInfilt, pCodAcuifInfilt, " & _
                        "pInfCoefA, pInfCoefB, pInfCoefC, pNVertidos, pQMaxSueltas) VALUES (?, ?, 0, -1, 1, -1, -1, 0, 0, 0, -1, 0)", _
                        CodElemento, m_praCodEscenario)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    Public Function NewEmbalseVolumenMaximo(ByVal CodElemento As Integer) As Boolean
        Return NewTauxMensualMedio(CodElemento, 101, 0)
    End Function

    Public Function NewEmbalseVolumenObjetivo(ByVal CodElemento As Integer) As Boolean
        Return NewTauxMensualMedio(CodElemento, 102, 0)
    End Function

    Public Function NewEmbalseVolumenMinimo(ByVal CodElemento As Integer) As Boolean
        Return NewTauxMensualMedio(CodElemento, 103, 0)
    End Function

    Public Function NewEmbalseTasaEvaporacion(ByVal CodElemento As Integer) As Boolean
        Return NewTauxMensualMedio(CodElemento, 121, 0)
    End Function

    ''' <summary>
    ''' Número de puntos de la curva cota-superficie-volumen de un embalse. Los editores sólo
    ''' cambian los valores de los puntos que ya existen, así que se crean todos al crear el
    ''' embalse.
    ''' </summary>
    Private Const PuntosGeometriaEmbalse As Integer = 6

    ''' <summary>
    ''' Curva cota-superficie-volumen del embalse nuevo: puntos 1 a PuntosGeometriaEmbalse a cero.
    ''' </summary>
    Public Function NewEmbalseGeometria(ByVal CodElemento As Integer) As Boolean
        Try
            For id As Integer = 1 To PuntosGeometriaEmbalse
                EjecutarSql("INSERT INTO TAuxGeomEmb (CodEscenario, CodElemento, id, pCota, pSuperficie, pVolumen) VALUES (?, ?, ?, 0, 0, 0)", _
                            m_praCodEscenario, CodElemento, id)
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Toma nueva: consume todo lo que toma (coeficiente de consumo 1, de retorno 0), prioridad 1,
    ''' sin retorno ni indicador de alarma.
    ''' </summary>
    Public Function NewTomaRow(ByVal CodElemento As Integer) As Boolean
        Try
            EjecutarSql("INSERT INTO TomaDemanda (CodElemento, CodEscenario, gtDotAnual, gtIndAlarma, gtNPrioridad, gtQAnualMensual, " & _
                        "pCoefConsumo, pCoefRetorno, pCotaToma, pElemRetorno, RKCoefRestr) VALUES (?, ?, 0, -1, 1, 0, 1, 0, 0, -1, 0)", _
                        CodElemento, m_praCodEscenario)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Punta mensual (TipoDato 210) de la toma nueva, a cero.
    ''' </summary>
    Public Function NewTomaPuntaMensual(ByVal CodElemento As Integer) As Boolean
        Return NewTauxMensualMedio(CodElemento, 210, 0)
    End Function

    ''' <summary>
    ''' Recarga artificial nueva: recarga el acuífero al que llega (su nudo de destino), sin acción
    ''' elemental elegida y con caudal máximo 0.
    ''' </summary>
    Public Function NewRecargaRow(ByVal CodElemento As Integer, ByVal NudoDestino As Integer) As Boolean
        Try
            EjecutarSql("INSERT INTO RecargaArtif (AccElemRecarga, CodAcuifDestino, QMaxRecarga, CodElemento, CodEscenario) VALUES (-1, ?, 0, ?, ?)", _
                        NudoDestino, CodElemento, m_praCodEscenario)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Retorno nuevo: su fila de ElemRetorno, con su nombre y el nudo al que vuelve (el destino),
    ''' que pide la validación de SIMGES.
    ''' </summary>
    Public Function NewRetornoRow(ByVal CodElemento As Integer, ByVal Nombre As String, ByVal NudoDestino As Integer) As Boolean
        Return Guardar(Sub() dtaRetorno.NuevoRetorno(Nombre, NudoDestino, CodElemento, m_praCodEscenario))
    End Function

    Function UpdateTomaRow(ByVal elem As AQTDataSet.TomaDemandaRow) As Boolean
        Return Guardar(Sub() GuardarFilas({elem}, "TomaDemanda"))
    End Function

    Function UpdateGeometriaEmbalse(ByVal elem As AQTDataSet.TAuxGeomEmbDataTable) As Boolean
        Return Guardar(Sub() GuardarTabla(elem, "TAuxGeomEmb"))
    End Function

#End Region

#Region " Indicadores de alarma "

    ''' <summary>
    ''' Indicadores de alarma del escenario por nombre, precedidos de la opción sin indicador (-1).
    ''' </summary>
    Private Function ListaIndicadores(ByVal Opcion As String) As AQTDataSet.IndicAlarmaDataTable
        Dim tbl As AQTDataSet.IndicAlarmaDataTable = dtaIndicAlarma.GetDataByListaIndicadores(m_praCodEscenario)
        Dim fila As AQTDataSet.IndicAlarmaRow = tbl.NewIndicAlarmaRow
        fila.CodElemento = -1
        fila.CodEscenario = m_praCodEscenario
        fila.gtNombre = Opcion
        fila.tipoElemento = 0
        fila.tipoCurva = 0
        fila.tipoAccion = 0
        tbl.Rows.InsertAt(fila, 0)
        fila.AcceptChanges()
        Return tbl
    End Function

    ''' <summary>
    ''' Indicadores que pueden elegir las centrales, tomas y conducciones (-1 = Ninguno).
    ''' </summary>
    Public Function DameListaIndicadores() As AQTDataSet.IndicAlarmaDataTable
        Return ListaIndicadores(My.Resources.itemNinguno)
    End Function

    ''' <summary>
    ''' Indicadores que pueden elegir las demandas (-1 = Sin asignar).
    ''' </summary>
    Public Function DameListaIndicadoresDemanda() As AQTDataSet.IndicAlarmaDataTable
        Return ListaIndicadores(My.Resources.itemSinAsignar)
    End Function

#End Region

End Class
