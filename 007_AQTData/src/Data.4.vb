' Data-access operations for the current scenario held in m_praCodEscenario: readers that return
' typed DataTables, Update methods that save edited tables, and New methods that insert the
' default rows a newly created network element needs. Each call works through a table adapter
' field (the dta prefixed members), so rows inserted with Insert are written immediately, while
' rows edited in a returned table reach the database only when that table is passed back to the
' matching Update method. Most writers catch failures, show the message with MsgBox and return
' False. Some model-component inserts have no handler, so their exceptions reach the caller.
' Several monthly-series defaults are delegated to NewTauxMensualMedio with a type code and a
' starting value.
Option Strict Off

Imports AQTDataSet
Imports AqtEvalHidDataSet


Partial Public Class Data
    Inherits DBBaseClass

#Region "Métodos Públicos"

    ''' <summary>
    ''' Returns the sub-basin rows of a model, optionally narrowed to one contribution code; passing
    ''' -1 for codAporta returns the unfiltered list.
    ''' </summary>
    Function DameListaSubcuencasModelosAporta(ByVal codModelo As Integer, ByVal codAporta As Integer) As List(Of AQTDataSet.TAuxEscElemRow)

        Dim ListaSubcuencas As List(Of AQTDataSet.TAuxEscElemRow)

        ' The same codModelo is supplied for both parameters of the query, and the result is
        ' copied into a List so it can be filtered with LINQ.
        ListaSubcuencas = New List(Of AQTDataSet.TAuxEscElemRow)(dtaEscElem.GetDataByListaSubcuencasModelos(codModelo, codModelo))

        If codAporta <> -1 Then

            ' Keeps only rows whose Cod_Esp equals codAporta; if none match, the caller gets an
            ' empty list rather than Nothing.
            ListaSubcuencas = ListaSubcuencas.Where(Function(SubC) SubC.Cod_Esp = codAporta).ToList

        End If

        Return ListaSubcuencas

    End Function

    ''' <summary>
    ''' Default parameter values are read per model, not per scenario.
    ''' </summary>
    Public Function DameTablaParamDefecto(ByVal codModelo As Integer) As AqtEvalHidDataSet.EHDValores0DataTable
        Return Me.dtaEHDValores0.GetDataByCodModelo(codModelo)
    End Function
    ''' <summary>
    ''' Returns the evaluation file list of the current scenario and seeds it from scenario 0 the
    ''' first time a scenario has none.
    ''' </summary>
    Function DameListaEHDArchivos() As AqtEvalHidDataSet.ArchivosDataTable

        Dim tbl As AqtEvalHidDataSet.ArchivosDataTable

        tbl = dtaEHDArchivos.GetDataByCodEscenario(m_praCodEscenario)

        ' A typed DataTable enumerates its rows, so Any is False exactly when the query returned
        ' no rows.
        If Not tbl.Any Then
            'Al no haber archivos intentamos copiar del escenario base
            Try
                ' If copying the files fails, the empty table read above is returned and the units
                ' copy is never attempted.
                dtaEHDArchivos.CopiarDesdeEscenario(m_praCodEscenario, 0)
            Catch ex As Exception
                Return tbl
            End Try
            'También las unidades
            Try
                ' A failure while copying units is ignored, so the files can be copied without
                ' their units.
                dtaEHDUnidades.CopiarDesdeEscenario(m_praCodEscenario, 0)
            Catch ex As Exception
            End Try


            ' The table is queried again so the caller sees the rows just copied into this
            ' scenario.
            Return dtaEHDArchivos.GetDataByCodEscenario(m_praCodEscenario)

        Else
            Return tbl
        End If


    End Function
  
    ''' <summary>
    ''' Saves the file table and then passes the same table to EstablecerArchivosEvalHid; the second
    ''' call runs only after the save succeeds, and an exception from either gives False.
    ''' </summary>
    Function UpdateListaEHDArchivos(ByVal elem As AqtEvalHidDataSet.ArchivosDataTable) As Boolean

        Try
            dtaEHDArchivos.Update(elem)
            Me.EstablecerArchivosEvalHid(elem)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Reports failure only through the False result; no message is shown.
    ''' </summary>
    Function UpdateValoresDefecto(ByVal elem As AqtEvalHidDataSet.EHDValores0DataTable) As Boolean

        Try
            dtaEHDValores0.Update(elem)

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' The four risk readers differ only in the type code passed with the scenario and element: 703
    ''' here, 701, 704 and 702 below.
    ''' </summary>
    Public Function DameSimRiskRiesgoDemanda(ByVal CodElemento As Integer) As AQTDataSet.RK_EstadisticasDataTable
        Return dtaRKEstadisticas.GetDataByTipoDato(Me.m_praCodEscenario, CodElemento, 703)
    End Function
    Public Function DameSimRiskRiesgoEmbalse(ByVal CodElemento As Integer) As AQTDataSet.RK_EstadisticasDataTable
        Return dtaRKEstadisticas.GetDataByTipoDato(Me.m_praCodEscenario, CodElemento, 701)
    End Function

    Public Function DameSimRiskCalcProbDemanda(ByVal CodElemento As Integer) As AQTDataSet.RK_EstadisticasDataTable
        Return dtaRKEstadisticas.GetDataByTipoDato(Me.m_praCodEscenario, CodElemento, 704)
    End Function
    Public Function DameSimRiskCalcProbEmbalse(ByVal CodElemento As Integer) As AQTDataSet.RK_EstadisticasDataTable
        Return dtaRKEstadisticas.GetDataByTipoDato(Me.m_praCodEscenario, CodElemento, 702)
    End Function

    ''' <summary>
    ''' Returns every statistics row of the scenario, without filtering by element or type code.
    ''' </summary>
    Public Function DameSimRisk() As AQTDataSet.RK_EstadisticasDataTable
        Return dtaRKEstadisticas.GetDataByEscenario(Me.m_praCodEscenario)
    End Function
    ''' <summary>
    ''' Save errors are shown to the user, but nothing is returned, so the caller cannot tell
    ''' whether the save worked.
    ''' </summary>
    Public Sub UpdateRKEstadisticas(ByVal Elem As AQTDataSet.RK_EstadisticasDataTable)
        Try
            dtaRKEstadisticas.Update(Elem)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Function DameSimRiskGruposIso() As AQTDataSet.RK_IsopDataTable
        Return dtaRKIsoP.GetDataByGruposIsoP(Me.m_praCodEscenario)
    End Function
    ''' <summary>
    ''' Returns the central iso group row of the scenario, creating a placeholder with -1000 and 0
    ''' when the query finds none.
    ''' </summary>
    Public Function DameSimRiskGrupoIsoCentralRow() As AQTDataSet.RK_IsopRow

        Dim tbl As New AQTDataSet.RK_IsopDataTable
        Me.dtaRKIsoP.FillByGrupoIsoCentral(tbl, Me.m_praCodEscenario)
        If tbl.Rows.Count = 0 Then
            ' The placeholder exists only in this new table; it is stored only if its table is
            ' later passed to UpdateRKIsoP.
            tbl.AddRK_IsopRow(Me.m_praCodEscenario, -1000, 0)
        End If

        ' Rows(0) is a plain DataRow; Option Strict Off allows the implicit narrowing to
        ' RK_IsopRow.
        Return tbl.Rows(0)
    End Function
    Public Function UpdateRKIsoP(ByVal Elem As AQTDataSet.RK_IsopDataTable) As Boolean
        Try
            dtaRKIsoP.Update(Elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Code 202 is also the code given to the file row created by NewAportacionArchivoRow.
    ''' </summary>
    Public Function DameSimRiskApo() As AQTDataSet.TAuxMensualHistorDataTable
        Return dtaApoHisto.GetDataBySimRiskApo(Me.m_praCodEscenario, 202)
    End Function
    ''' <summary>
    ''' Uses code 201 and limits the historical series to the given year and month.
    ''' </summary>
    Public Function DameSimRiskEmbalse(ByVal annio As Integer, ByVal mes As Integer) As AQTDataSet.TAuxMensualHistorDataTable
        Return dtaApoHisto.GetDataBySimRiskEmbalse(Me.m_praCodEscenario, 201, annio, mes)
    End Function
    ''' <summary>
    ''' Unlike the reservoir reader, no type code is passed; only scenario, year and month.
    ''' </summary>
    Public Function DameSimRiskAcuifero(ByVal annio As Integer, ByVal mes As Integer) As AQTDataSet.TAuxMensualHistorDataTable
        Return dtaApoHisto.GetDataBySimRiskAcuifero(Me.m_praCodEscenario, annio, mes)
    End Function

    Public Function DameListaElemContaPrimerOrden() As AQTDataSet.TAuxEscElemDataTable
        Return Me.dtaEscElem.GetDataByElemContaPrimerOrden(Me.m_praCodEscenario)
    End Function
    Public Function DameListaElementos() As AQTDataSet.TAuxEscElemDataTable
        Return dtaEscElem.GetDataByListaElementos(Me.m_praCodEscenario)
    End Function
    Public Function DameListaElementosNoNudoFinal() As AQTDataSet.TAuxEscElemDataTable
        Return dtaEscElem.GetDataByListaElementosNoNudoFinal(Me.m_praCodEscenario)
    End Function
    ''' <summary>
    ''' Element types are not scenario-dependent, so no scenario code is passed.
    ''' </summary>
    Public Function DameListaTiposElementos() As AQTDataSet.TAuxElemTipoDataTable
        Return dtaTiposElem.GetData
    End Function
    Public Function DameListaElementosConectados(ByVal CodElem As Integer) As AQTDataSet.TAuxEscElemDataTable
        ' The element code and the scenario are each supplied twice, once for each pair of
        ' parameters the query expects.
        Return dtaEscElem.GetDataByElementosConectados(CodElem, Me.m_praCodEscenario, CodElem, Me.m_praCodEscenario)
    End Function
    ''' <summary>
    ''' Registers a new element in the current scenario; the type-specific New methods below add its
    ''' detail rows.
    ''' </summary>
    Public Function NewEscElemRow(ByVal CodElemento As Integer, ByVal TipoElemento As TipoElemento, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer) As Boolean

        Try
            ' The enum value is passed as its underlying number, and the last column is filled
            ' with an empty string.
            dtaEscElem.Insert(Me.m_praCodEscenario, CodElemento, TipoElemento, NombreElemento, NudoOrigen, NudoDestino, NumUser, "")
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function
    Public Function NewAcuiferoRow(ByVal CodElemento As Integer) As Boolean
        Try
            ' Inserts the aquifer's default parameter row with fixed starting values.
            dtaAcuifero.Insert(CodElemento, Me.m_praCodEscenario, 1, 0, 0, -1, 0, 0, 0, 0, 0, 0, 0, 1)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function
    Public Function NewAcuiferoRecarga(ByVal CodElemento As Integer) As Boolean
        ' Recharge series starts at 0 under type code 213; the two following series use 215 and
        ' 212.
        Return NewTauxMensualMedio(CodElemento, 213, 0)
    End Function

    Public Function NewAcuiferoAlfaEvaporacion(ByVal CodElemento As Integer) As Boolean
        Return NewTauxMensualMedio(CodElemento, 215, 0)
    End Function

    Public Function NewAcuiferoCaudalAforado(ByVal CodElemento As Integer) As Boolean
        Return NewTauxMensualMedio(CodElemento, 212, 0)
    End Function
    ''' <summary>
    ''' Creates the initial-state vector of a rectangular aquifer as NTotal numbered rows, each with
    ''' value 0.
    ''' </summary>
    Public Function NewAcuiferoVectorEstado(ByVal CodElemento As Integer, ByVal Tipo As TipoElemento) As Boolean
        Dim i, NTotal As Integer
        Try
            Select Case Tipo

                Case TipoElemento.teAcuiferoRectangularHomogeneo1Rio
                    ' A one-river homogeneous aquifer gets 15 entries; a two-river one gets 29.
                    NTotal = 15

                Case TipoElemento.teAcuiferoRectangular2Rios
                    NTotal = 29
            End Select

            ' For any other type NTotal stays 0, so nothing is inserted and the method still
            ' returns True. If an insert fails, rows already written stay in the database.
            For i = 1 To NTotal
                dtaAcuifEstadoInicial.Insert(Me.m_praCodEscenario, CodElemento, i, 0)
            Next

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Inserts the elemental action rows an aquifer type needs, numbered from 1 and labelled with
    ''' resource texts.
    ''' </summary>
    Public Function NewAcuiferoAccionesElementalesRow(ByVal CodElemento As Integer, ByVal TipoElemento As TipoElemento) As Boolean


        Try
            Select Case TipoElemento

                Case TipoElemento.teAcuifero3niveles

                    dtaAccElem.Insert(Me.m_praCodEscenario, CodElemento, 1, My.Resources.AccElemRecargaNeta, 0, 0, 0, 0, 0)

                Case TipoElemento.teAcuiferoDeposito

                    dtaAccElem.Insert(Me.m_praCodEscenario, CodElemento, 1, My.Resources.AccElemRecargaNeta, 0, 0, 0, 0, 0)

                Case TipoElemento.teAcuiferoManantial

                    ' The spring aquifer is the only type that gets two actions, numbered 1 and 2.
                    dtaAccElem.Insert(Me.m_praCodEscenario, CodElemento, 1, My.Resources.AccElemRecargaLejosManantial, 0, 0, 0, 0, 0)
                    dtaAccElem.Insert(Me.m_praCodEscenario, CodElemento, 2, My.Resources.AccElemRecargaCercaManantial, 0, 0, 0, 0, 0)

                Case TipoElemento.teAcuiferoPluricelular

                    dtaAccElem.Insert(Me.m_praCodEscenario, CodElemento, 1, My.Resources.AccElemRecargaLluvia, 0, 0, 0, 0, 0)
                Case TipoElemento.teAcuiferoUnicelular

                    dtaAccElem.Insert(Me.m_praCodEscenario, CodElemento, 1, My.Resources.AccElemRecargaNeta, 0, 0, 0, 0, 0)
            End Select

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Inserts the numbered control parameters shown for each aquifer type, labelled from
    ''' resources. For example, the multi-cell type gets five rows numbered 1 to 5 and the deposit
    ''' type gets one.
    ''' </summary>
    Public Function NewAcuiferoParamentrosControlRow(ByVal CodElemento As Integer, ByVal TipoElemento As TipoElemento) As Boolean

        Try

            Select Case TipoElemento

                Case TipoElemento.teAcuifero3niveles
                    dtaParamControl.Insert(1, CodElemento, My.Resources.ParContRelacionRio, Me.m_praCodEscenario)
                    dtaParamControl.Insert(2, CodElemento, My.Resources.ParContSalidasAzarbes, Me.m_praCodEscenario)
                    dtaParamControl.Insert(3, CodElemento, My.Resources.ParContEvaporacionEfectiva, Me.m_praCodEscenario)
                    dtaParamControl.Insert(4, CodElemento, My.Resources.ParContVolumenFinMes, Me.m_praCodEscenario)

                Case TipoElemento.teAcuiferoDeposito

                    dtaParamControl.Insert(1, CodElemento, My.Resources.ParContVolumenAlmacenado, Me.m_praCodEscenario)

                Case TipoElemento.teAcuiferoManantial

                    dtaParamControl.Insert(1, CodElemento, My.Resources.ParContVolumenAlmacenado, Me.m_praCodEscenario)
                    dtaParamControl.Insert(2, CodElemento, My.Resources.ParContSalidasAcuifero, Me.m_praCodEscenario)

                Case TipoElemento.teAcuiferoPluricelular

                    dtaParamControl.Insert(1, CodElemento, My.Resources.ParContVolumenAlmacenado, Me.m_praCodEscenario)
                    dtaParamControl.Insert(2, CodElemento, My.Resources.ParContCaudalFinMes, Me.m_praCodEscenario)
                    dtaParamControl.Insert(3, CodElemento, My.Resources.ParContSalidasAcuifero, Me.m_praCodEscenario)
                    dtaParamControl.Insert(4, CodElemento, My.Resources.ParContVolumenCelda1, Me.m_praCodEscenario)
                    dtaParamControl.Insert(5, CodElemento, My.Resources.ParContVolumenCelda2, Me.m_praCodEscenario)

                Case TipoElemento.teAcuiferoRectangular2Rios

                    dtaParamControl.Insert(1, CodElemento, My.Resources.ParContVolumenAlmacenado, Me.m_praCodEscenario)
                    dtaParamControl.Insert(2, CodElemento, My.Resources.ParContSalidasDosRios, Me.m_praCodEscenario)
                    dtaParamControl.Insert(3, CodElemento, My.Resources.ParContSalidasAcuiferoxL, Me.m_praCodEscenario)
                    dtaParamControl.Insert(4, CodElemento, My.Resources.ParContSalidasAcuiferoyD, Me.m_praCodEscenario)

                Case TipoElemento.teAcuiferoRectangularHomogeneo1Rio

                    dtaParamControl.Insert(1, CodElemento, My.Resources.ParContVolumenAlmacenado, Me.m_praCodEscenario)
                    dtaParamControl.Insert(2, CodElemento, My.Resources.ParContSalidasAlRio, Me.m_praCodEscenario)

                Case TipoElemento.teAcuiferoUnicelular

                    dtaParamControl.Insert(1, CodElemento, My.Resources.ParContVolumenAlmacenado, Me.m_praCodEscenario)
                    dtaParamControl.Insert(2, CodElemento, My.Resources.ParContSalidasAcuifero, Me.m_praCodEscenario)

            End Select


            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

    Public Function NewAportacionRow(ByVal CodElemento As Integer) As Boolean

        Try
            Dim IdGesRiego As Integer, Modelo As Integer

            ' Both values come from instance fields, so the new row takes whatever was last stored
            ' in them.
            IdGesRiego = Me.mDatosAportacionesSimGes
            Modelo = Me.mDatosAportacionesGesCal


            ' CType to Short throws an OverflowException if Modelo is outside the Short range; the
            ' handler below turns that into False.
            dtaAportaciones.Insert(IdGesRiego, CodElemento, m_praCodEscenario, CType(Modelo, Short), CShort(1))

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

    Public Function NewAportacionArchivoRow(ByVal CodElemento As Integer) As Boolean
        Try
            ' The file row starts with an empty path and type code 202.
            dtaTauxArchivos.Insert(CodElemento, 0, "", 202, Me.m_praCodEscenario)
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function
    Public Function NewBombeoRow(ByVal CodElemento As Integer, ByVal CodAcuif As Integer) As Boolean


        Try

            ' Links the new pumping element to the aquifer CodAcuif; both -1 arguments are passed
            ' as given.
            dtaBombeosAdic.Insert(0, 0, 1, 1, CodAcuif, CodElemento, Me.m_praCodEscenario, -1, -1, 0)
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function
    Public Function NewCentralHidroRow(ByVal CodElemento As Integer) As Boolean

        Try
            ' Inserts the hydroelectric plant row with fixed default coefficients.
            dtaCentralHidro.Insert(0, 0, 0.002, 0, -2, 0, 1, 0, CodElemento, Me.m_praCodEscenario, 0)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function
    Public Function NewCentralCaudalObjetivo(ByVal CodElemento As Integer) As Boolean
        ' Target flow series starts at 0 under type code 211.
        Return NewTauxMensualMedio(CodElemento, 211, 0)
    End Function

    Public Function NewConduccionRow(ByVal CodElemento As Integer) As Boolean

        Try
            ' Nothing is passed for one column; the final three values 50, 70 and 90 are fixed
            ' defaults.
            dtaConduccion.Insert(CodElemento, Me.m_praCodEscenario, -2, -1, _
                                 0, 0, 0, 0, 0, 0, 0, 0, 1, Nothing, 1, 0, 0, 1, 50, 70, 90)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

    Public Function NewConduccionCaudalMaximo(ByVal CodElemento As Integer) As Boolean
        ' Maximum flow starts at 10000 so the default does not limit flow; minimum flow and cost
        ' start at 0.
        Return NewTauxMensualMedio(CodElemento, 208, 10000)
    End Function
    Public Function NewConduccionCaudalMinimo(ByVal CodElemento As Integer) As Boolean
        Return NewTauxMensualMedio(CodElemento, 209, 0)
    End Function
    Public Function NewConduccionCosteTramo(ByVal CodElemento As Integer) As Boolean
        Return NewTauxMensualMedio(CodElemento, 220, 0)
    End Function

    ''' <summary>
    ''' There is no error handler here or in the three methods below, so an insert failure raises an
    ''' exception instead of returning False.
    ''' </summary>
    Public Function NewConduccionMC_DGRow(ByVal CodElemento As Integer) As Boolean

        dtaDGConducciones.Insert(CodElemento, 1, False, 10, 1000, 50, 2, 0.065, 0.43, 0.585, 0.45, 0, 0, _
                                 Me.m_praCodEscenario, False)

        Return True

    End Function

    Public Function NewMC_OxigenoDisueltoRow(ByVal CodElemento As Integer) As Boolean

        dtaMCOxigeno.Insert(CodElemento, 0.1, 0.02, 0.01, 0.02, 0.001, 0.01, 0.001, 0.05, _
                            0.15, 0.01, 0.001, 350, 1, 0.5, 1, 0, 1, 0, 0, 0, 0, _
                            Me.m_praCodEscenario, 1)

        Return True

    End Function

    ''' <summary>
    ''' EpiLinion is stored unchanged; all other temperature values are fixed defaults.
    ''' </summary>
    Public Function NewMC_TemperaturaRow(ByVal CodElemento As Integer, ByVal EpiLinion As Boolean) As Boolean

        dtaMCTemperatura.Insert(CodElemento, 20, 1, 1, EpiLinion, Me.m_praCodEscenario, 125, 60, 0.3, 0.4, 15, 3, 1, 1, 1, 1, 1)
        Return True

    End Function


    Function NewEmbalsesMC_DGRow(ByVal CodElemento As Integer) As Boolean

        dtaDGEmbalses.Insert(CodElemento, 1, 0, 0, 1, 1, 1, 1, 1, 1, 1, 0, 1, Me.m_praCodEscenario, 0 _
                             , 30)
        Return True

    End Function

    ''' <summary>
    ''' Inserts first-order contaminant rows for an element: one row when IdCont is given, otherwise
    ''' one per specific contaminant of the scenario.
    ''' </summary>
    Public Function NewMC_ContaminantesArbitrariosRowsB(ByVal CodElemento As Integer, Optional IdCont As Integer = -1) As Boolean
        ' On Error Resume Next skips any failed statement, so a failed insert does not stop the
        ' loop and the method returns True.
        On Error Resume Next
        If IdCont > -1 Then
            dtaMCCtte1Orden.Insert(CodElemento, IdCont, 0, 0, Me.m_praCodEscenario)
        Else
            ' For example, if the scenario defines specific contaminants 3 and 5, two rows with
            ' both values 0 are inserted for CodElemento.
            Dim tblCont As AQTDataSet.MCDatosGeneralesContaminantesDataTable = Me.dtaMCDatosGeneralesContaminantes.GetDataByContaminantesEspecificos(Me.m_praCodEscenario)

            For Each rowCont In tblCont
                dtaMCCtte1Orden.Insert(CodElemento, rowCont.IdCont, 0, 0, Me.m_praCodEscenario)
            Next
        End If
        Return True

    End Function

#End Region

End Class
