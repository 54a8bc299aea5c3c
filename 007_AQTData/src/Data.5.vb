' Deletes water-system elements of the current scenario together with their dependent rows, and
' writes edited typed rows and tables back through their table adapters. BorraElemento picks the
' tables to clear from the element type, deletes the type-specific child data first and removes
' the scenario-element record last. A type of -1 is resolved from the stored record and the method
' calls itself again. Every method catches its own exceptions and shows the message in a box; the
' functions then return False, while the subs return nothing. Deletes are scoped by the scenario
' code held in m_praCodEscenario, except DeleteByCodElemMensualHitorico, which passes
' praCodEscenario.
Imports System.Data.OleDb
Imports System.Windows.Forms

Partial Public Class Data

    ''' <summary>
    ''' Returns True only when every delete for the element and the final scenario-element delete
    ''' complete without an exception. The adapters disagree on argument order: most take (element,
    ''' scenario), but BorrarMCCondInicial, BorrarAccionesElementalesAcuifero, BorrarAEPozos and the
    ''' EHD subcatchment deletes take (scenario, element). Check the order against the adapter when
    ''' adding a call, because both arguments are Integer and a swap still compiles.
    ''' </summary>
    Function BorraElemento(ByVal CodElemento As Integer, TipoElemento As TipoElemento) As Boolean
        Try
            Select Case TipoElemento
                ' A node has no type-specific tables here, so this empty branch leads straight to
                ' the scenario-element delete after the Select.
                Case TipoElemento.teNudo
                Case TipoElemento.teEmbalse
                    'BORRAR AQUI GEOMETRIA Y DGEmbalses
                    dtaEmbalse.BorrarEmbalse(CodElemento, m_praCodEscenario)

                    'delete from datos auxiliares
                    dtaTAuxMensualMedio.BorrarEmbalseVolumenMaximo(CodElemento, m_praCodEscenario)
                    ' The reservoir's monthly auxiliary data is stored as separate series: maximum
                    ' volume, minimum volume, target volume and evaporation rate. Each series is
                    ' removed by its own call.
                    dtaTAuxMensualMedio.BorrarEmbalseVolumenMinimo(CodElemento, m_praCodEscenario)
                    dtaTAuxMensualMedio.BorrarEmbalseVolumenObjetivo(CodElemento, m_praCodEscenario)
                    dtaTAuxMensualMedio.BorrarEmbalseTasaEvaporacion(CodElemento, m_praCodEscenario)

                    ' Reservoirs and intermediate inflows are the only types here that also clear
                    ' operation relations.
                    DeleteFromRelasOperacion(CodElemento)

                    dtaGeometria.BorrarEmbalseGeometria(CodElemento, m_praCodEscenario)
                    dtaDGEmbalses.BorrarDGEmbalse(CodElemento, m_praCodEscenario)
                    'nuevo MIC 2
                    dtaMCOxigeno.BorrarMCOxigenoDisuelto(CodElemento, m_praCodEscenario)
                    ' The quality-model tables for temperature, first-order constituents, initial
                    ' conditions and diffuse load are cleared for reservoirs as well as oxygen.
                    ' Initial conditions take the scenario first.
                    dtaMCTemperatura.BorrarTemperatura(CodElemento, m_praCodEscenario)
                    dtaMCCtte1Orden.BorrarConta1erOrden(CodElemento, m_praCodEscenario)
                    dtaMCCondIniciales.BorrarMCCondInicial(m_praCodEscenario, CodElemento)
                    dtaMCCargaDifusa.BorrarCargaDifusa(CodElemento, m_praCodEscenario)
                ' Every aquifer branch follows the same order: the base aquifer record, then the
                ' tables specific to its model, then elemental actions, control parameters and
                ' initial conditions. The branches differ only in the middle step; here it is the
                ' monthly recharge series.
                Case TipoElemento.teAcuiferoDeposito
                    'Borrar todo 
                    dtaAcuifero.BorrarAcuifero(CodElemento, m_praCodEscenario)

                    'Borrar de datos auxiliares
                    '--'Borrar tabla tauxmensualmedio
                    dtaTAuxMensualMedio.BorrarAcuiferoRecarga(CodElemento, m_praCodEscenario)

                    '--borrar todo de tablas AElem
                    dtaAccElem.BorrarAccionesElementalesAcuifero(m_praCodEscenario, CodElemento)
                    dtaParamControl.BorrarParametrosControlAcuifero(CodElemento, m_praCodEscenario)
                    dtaMCCondIniciales.BorrarMCCondInicial(m_praCodEscenario, CodElemento)

                ' A spring aquifer clears its monthly flow series instead of a recharge series.
                Case TipoElemento.teAcuiferoManantial
                    'Borrar todo 
                    dtaAcuifero.BorrarAcuifero(CodElemento, m_praCodEscenario)

                    'Borrar de datos auxiliares
                    '--'Borrar tabla tauxmensualmedio
                    dtaTAuxMensualMedio.BorrarAcuiferoCaudal(CodElemento, m_praCodEscenario)

                    '--borrar todo de tablas AElem
                    dtaAccElem.BorrarAccionesElementalesAcuifero(m_praCodEscenario, CodElemento)
                    dtaParamControl.BorrarParametrosControlAcuifero(CodElemento, m_praCodEscenario)
                    dtaMCCondIniciales.BorrarMCCondInicial(m_praCodEscenario, CodElemento)

                ' A three-level aquifer clears two monthly series, recharge and the evaporation
                ' alpha, before the shared elemental-action and control deletes.
                Case TipoElemento.teAcuifero3niveles
                    'Borrar todo 
                    dtaAcuifero.BorrarAcuifero(CodElemento, m_praCodEscenario)

                    'Borrar de datos auxiliares
                    '--'Borrar tabla tauxmensualmedio
                    dtaTAuxMensualMedio.BorrarAcuiferoRecarga(CodElemento, m_praCodEscenario)
                    dtaTAuxMensualMedio.BorrarAcuiferoAlfaEvaporacion(CodElemento, m_praCodEscenario)

                    '--borrar todo de tablas AElem
                    dtaAccElem.BorrarAccionesElementalesAcuifero(m_praCodEscenario, CodElemento)
                    dtaParamControl.BorrarParametrosControlAcuifero(CodElemento, m_praCodEscenario)
                    dtaMCCondIniciales.BorrarMCCondInicial(m_praCodEscenario, CodElemento)

                ' Pluricellular aquifers clear the eigenvalue, initial-state and step-matrix
                ' tables, the same set as the eigenvalue type further down.
                Case TipoElemento.teAcuiferoPluricelular
                    'Borrar todo 
                    dtaAcuifero.BorrarAcuifero(CodElemento, m_praCodEscenario)

                    'Borrar de tablas especificas
                    dtaAcuifAutovalores.BorrarAcuiferoAutoValores(CodElemento, m_praCodEscenario)
                    dtaAcuifEstadoInicial.BorrarAcuiferoEstadoInicial(CodElemento, m_praCodEscenario)
                    dtaAcuifMatrizPaso.BorrarAcuiferoMatrizPaso(CodElemento, m_praCodEscenario)

                    '--borrar todo de tablas AElem
                    dtaAccElem.BorrarAccionesElementalesAcuifero(m_praCodEscenario, CodElemento)
                    dtaParamControl.BorrarParametrosControlAcuifero(CodElemento, m_praCodEscenario)
                    dtaMCCondIniciales.BorrarMCCondInicial(m_praCodEscenario, CodElemento)
                ' The two rectangular aquifer types share one branch. Besides the initial state,
                ' it is the only branch that clears the well elemental actions through
                ' BorrarAEPozos.
                Case TipoElemento.teAcuiferoRectangular2Rios, TipoElemento.teAcuiferoRectangularHomogeneo1Rio
                    'Borrar todo 
                    dtaAcuifero.BorrarAcuifero(CodElemento, m_praCodEscenario)

                    'Borrar de tablas especificas
                    dtaAcuifEstadoInicial.BorrarAcuiferoEstadoInicial(CodElemento, m_praCodEscenario)

                    '--borrar todo de tablas AElem
                    dtaAccElem.BorrarAccionesElementalesAcuifero(m_praCodEscenario, CodElemento)
                    dtaAcuifAEPozos.BorrarAEPozos(m_praCodEscenario, CodElemento)
                    dtaParamControl.BorrarParametrosControlAcuifero(CodElemento, m_praCodEscenario)
                    dtaMCCondIniciales.BorrarMCCondInicial(m_praCodEscenario, CodElemento)
                Case TipoElemento.teAcuiferoAutovalores
                    'Borrar todo 
                    dtaAcuifero.BorrarAcuifero(CodElemento, m_praCodEscenario)

                    'Borrar de tablas especificas
                    dtaAcuifAutovalores.BorrarAcuiferoAutoValores(CodElemento, m_praCodEscenario)
                    dtaAcuifEstadoInicial.BorrarAcuiferoEstadoInicial(CodElemento, m_praCodEscenario)
                    dtaAcuifMatrizPaso.BorrarAcuiferoMatrizPaso(CodElemento, m_praCodEscenario)
                    '--borrar todo de tablas AElem
                    dtaAccElem.BorrarAccionesElementalesAcuifero(m_praCodEscenario, CodElemento)
                    dtaParamControl.BorrarParametrosControlAcuifero(CodElemento, m_praCodEscenario)
                    dtaMCCondIniciales.BorrarMCCondInicial(m_praCodEscenario, CodElemento)
                ' A single-cell aquifer has no model-specific tables, so only the shared aquifer
                ' deletes run.
                Case TipoElemento.teAcuiferoUnicelular
                    'Borrar todo 
                    dtaAcuifero.BorrarAcuifero(CodElemento, m_praCodEscenario)

                    '--borrar todo de tablas AElem
                    dtaAccElem.BorrarAccionesElementalesAcuifero(m_praCodEscenario, CodElemento)
                    dtaParamControl.BorrarParametrosControlAcuifero(CodElemento, m_praCodEscenario)
                    dtaMCCondIniciales.BorrarMCCondInicial(m_praCodEscenario, CodElemento)
                ' An additional pumping element owns only its own record and the scenario-element
                ' record.
                Case TipoElemento.teBombeoAdicional
                    'Borrar todo 
                    dtaBombeosAdic.BorrarBombeo(CodElemento, m_praCodEscenario)

                ' A hydroelectric plant also loses its monthly target-flow series.
                Case TipoElemento.teCentralHidroeléctrica
                    dtaCentralHidro.BorrarCentralHidro(CodElemento, m_praCodEscenario)

                    'delete from datos auxiliares
                    dtaTAuxMensualMedio.BorrarCentralCaudalObjetivo(CodElemento, m_praCodEscenario)
                ' All three conduction types store their data in the same tables, so one branch
                ' serves them. Besides its record, the branch clears the monthly maximum flow,
                ' minimum flow and section cost, the general data, and four quality-model tables.
                Case TipoElemento.teConduccion1, TipoElemento.teConduccion2, TipoElemento.teConduccion3

                    dtaConduccion.BorrarConduccion(CodElemento, m_praCodEscenario)

                    'delete from datos auxiliares
                    dtaTAuxMensualMedio.BorrarConduccionCaudalMaximo(CodElemento, m_praCodEscenario)
                    dtaTAuxMensualMedio.BorrarConduccionCaudalMinimo(CodElemento, m_praCodEscenario)

                    dtaDGConducciones.BorrarDGConduccion(CodElemento, m_praCodEscenario)

                    'NUEVO MIC2
                    dtaMCTemperatura.BorrarTemperatura(CodElemento, m_praCodEscenario)
                    dtaMCOxigeno.BorrarMCOxigenoDisuelto(CodElemento, m_praCodEscenario)
                    dtaMCCargaDifusa.BorrarCargaDifusa(CodElemento, m_praCodEscenario)
                    dtaMCCtte1Orden.BorrarConta1erOrden(CodElemento, m_praCodEscenario)
                    dtaTAuxMensualMedio.BorrarConduccionCosteTramo(CodElemento, m_praCodEscenario)
                ' A consumptive demand clears its monthly mean series.
                Case TipoElemento.teDemandaConsuntiva
                    dtaDemanda.BorrarDemanda(CodElemento, m_praCodEscenario)

                    'delete from datos auxiliares
                    dtaTAuxMensualMedio.BorrarDemandaMensualMedio(CodElemento, m_praCodEscenario)

                ' A return element also clears its treatment (depuración) quality data.
                Case TipoElemento.teRetorno
                    'Borrar todo 
                    dtaRetorno.BorrarRetorno(CodElemento, m_praCodEscenario)

                    'NUEVO MIC2
                    dtaMCDepuracion.BorrarMC_Depuracion(CodElemento, m_praCodEscenario)
                ' Intermediate inflows clear both the inflow record and its file-based inflow
                ' record before the operation relations.
                Case TipoElemento.teAportacionesIntermedias
                    dtaAportaciones.BorrarAportacion(CodElemento, m_praCodEscenario)
                    dtaAportacionesArchivo.BorrarAportacionArchivo(CodElemento, m_praCodEscenario)
                    DeleteFromRelasOperacion(CodElemento)

                Case TipoElemento.teTomaDemanda
                    dtaToma.BorrarToma(CodElemento, m_praCodEscenario)

                    'delete from datos auxiliares
                    dtaTAuxMensualMedio.BorrarTomaPuntaMensual(CodElemento, m_praCodEscenario)

                ' A subcatchment clears the EHD tables with the scenario first, then its
                ' evaluation files with the element first.
                Case TipoElemento.teSubcuenca
                    dtaEHDCuenca.BorrarSubcuenca(m_praCodEscenario, CodElemento)
                    dtaEHDParametros.BorrarSubCuencaParametros(m_praCodEscenario, CodElemento)
                    dtaEHDVarEstado.BorrarSubcuencaVarEstado(m_praCodEscenario, CodElemento)
                    dtaAportacionesArchivo.BorrarEvalHidArchivos(CodElemento, m_praCodEscenario)

                ' The caller does not know the type. The stored type is read from the
                ' scenario-element table and the call starts again with it. For example,
                ' BorraElemento(12, -1) looks up element 12's type and, if that is a reservoir,
                ' runs the reservoir branch. Returning the recursive result directly stops the
                ' scenario-element delete below from running twice.
                Case -1
                    Dim tipoElem As Integer
                    tipoElem = dtaEscElem.TipoElemento(m_praCodEscenario, CodElemento)
                    Return BorraElemento(CodElemento, CType(tipoElem, TipoElemento))
            End Select

            ' This also runs for a type with no matching Case, since the Select has no Case Else;
            ' such an element loses only this record. The method opens no transaction, so if a
            ' child delete throws, the deletes already done stay done and this record remains.
            dtaEscElem.BorrarElemento(m_praCodEscenario, CodElemento)
            Return True

        Catch ex As Exception
            ' The error is shown to the user here, so callers get only False and no exception
            ' details.
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Clears the eigenvalue, initial-state, step-matrix, elemental-action and control-parameter
    ''' rows of one aquifer. It leaves the base aquifer record, the scenario-element record and the
    ''' initial conditions in place, so the element itself survives.
    ''' </summary>
    Sub BorrarAquival(ByVal CodElemento As Integer)
        Try
            dtaAcuifAutovalores.BorrarAcuiferoAutoValores(CodElemento, m_praCodEscenario)
            dtaAcuifEstadoInicial.BorrarAcuiferoEstadoInicial(CodElemento, m_praCodEscenario)
            dtaAcuifMatrizPaso.BorrarAcuiferoMatrizPaso(CodElemento, m_praCodEscenario)
            dtaAccElem.BorrarAccionesElementalesAcuifero(m_praCodEscenario, CodElemento)
            dtaParamControl.BorrarParametrosControlAcuifero(CodElemento, m_praCodEscenario)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Sub BorrarContaminanteMCCondIni(ByVal idCont As Integer)
        ' Any exception shows its message but returns no result, so the caller cannot tell
        ' whether the delete ran. The same holds for the three methods below.
        Try
            ' The initial-conditions adapter takes the scenario before the contaminant id, unlike
            ' the three contaminant deletes that follow.
            dtaMCCondIniciales.BorrarContaminante(m_praCodEscenario, idCont)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Removes one contaminant's first-order constant rows for the current scenario, passing the
    ''' contaminant id first.
    ''' </summary>
    Sub BorrarContaminanteMC1erOrden(ByVal idCont As Integer)
        Try
            dtaMCCtte1Orden.BorrarContaminante(idCont, m_praCodEscenario)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Sub BorrarContaminanteMCCargaDifusa(ByVal idCont As Integer)
        Try
            dtaMCCargaDifusa.BorrarContaminante(idCont, m_praCodEscenario)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Sub BorrarContaminanteMCDepuracion(ByVal idCont As Integer)
        Try
            dtaMCDepuracion.BorrarContaminante(idCont, m_praCodEscenario)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    '---Indicadore
    Function UpdateIndicadoresAlarma(ByVal elem As AQTDataSet.IndicAlarmaDataTable) As Boolean
        ' Update on a table adapter sends every pending added, modified or deleted row of the
        ' table to the database. True means only that no exception occurred; a table with no
        ' pending changes also yields True.
        Try
            dtaIndicAlarma.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The reservoir indicator rows are saved through their own adapter, separate from the alarm
    ''' indicators above.
    ''' </summary>
    Function UpdateIndicadoresElementos(ByVal elem As AQTDataSet.TAuxIAEmbalsesDataTable) As Boolean
        Try
            dtaIndicIAEmbalses.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    Function UpdateIndicadoresCurvas(ByVal elem As AQTDataSet.TAuxIAVolCoefDataTable) As Boolean
        Try
            dtaIndicIACoef.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Saves a single scenario-element row; the next function saves a whole table through the same
    ''' adapter.
    ''' </summary>
    Function UpdateEscElemRow(ByVal elem As AQTDataSet.TAuxEscElemRow) As Boolean
        Try
            dtaEscElem.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    Function UpdateEscElem(ByVal elem As AQTDataSet.TAuxEscElemDataTable) As Boolean
        Try
            dtaEscElem.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The scenario list is saved through dtEscenarios, which is named differently from the
    ''' dta-prefixed adapters used elsewhere.
    ''' </summary>
    Function UpdateListaEscenarios(ByVal elem As AQTDataSet.EscenarioDataTable) As Boolean
        Try
            dtEscenarios.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    Function UpdateConduccionRow(ByVal elem As AQTDataSet.ConduccionesRow) As Boolean
        Try
            dtaConduccion.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Saves one file-based inflow row; UpdateSubCuencaArchivos writes a whole table of the same
    ''' kind through the same adapter.
    ''' </summary>
    Function UpdateAportacionArchivoRow(ByVal elem As AQTDataSet.AportacionArchivoRow) As Boolean
        Try
            dtaAportacionesArchivo.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    Function UpdateAportacionRow(ByVal elem As AQTDataSet.AportacionRow) As Boolean
        Try
            dtaAportaciones.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    Function UpdatetauxMensualHistorico(ByVal elem As AQTDataSet.TAuxMensualHistorDataTable) As Boolean
        Try
            dtaApoHisto.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' No return type is declared, so the function returns Object that holds a Boolean. The adapter
    ''' takes the data type first, then the element, then praCodEscenario.
    ''' </summary>
    Function DeleteByCodElemMensualHitorico(ByVal CodElem As Integer, ByVal TipoDato As Integer)
        Try
            dtaApoHisto.DeleteByCodElem(TipoDato, CodElem, praCodEscenario)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    Function UpdateBombeoAdicionalRow(ByVal elem As AQTDataSet.BombeosAdicRow) As Boolean
        Try
            dtaBombeosAdic.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    Function UpdateCentralHidroRow(ByVal elem As AQTDataSet.CentralHidroRow) As Boolean
        Try
            dtaCentralHidro.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    Function UpdateDemandaRow(ByVal elem As AQTDataSet.DemandaConsRow) As Boolean
        Try
            dtaDemanda.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The row is not passed to an adapter Update. Its fields are unpacked into Actualizar, and
    ''' QMaxRecarga is converted to Decimal with CDec. Reading a null column through a generated
    ''' typed accessor raises an exception, which is caught here so the function returns False.
    ''' </summary>
    Function UpdateRecargaRow(ByVal elem As AQTDataSet.RecargaArtifRow) As Boolean
        Try
            dtaRecarga.Actualizar(elem.AccElemRecarga, elem.CodAcuifDestino, CDec(elem.QMaxRecarga), elem.CodElemento, elem.CodEscenario)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The subcatchment methods use the AqtEvalHidDataSet typed dataset rather than AQTDataSet.
    ''' </summary>
    Function UpdateSubCuencaRow(ByVal elem As AqtEvalHidDataSet.EHDCuencaRow) As Boolean
        Try
            dtaEHDCuenca.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Parameters and state variables are saved as whole tables, unlike the single-row save of the
    ''' subcatchment itself.
    ''' </summary>
    Function UpdateSubCuencaParametros(ByVal elem As AqtEvalHidDataSet.EHDParametrosDataTable) As Boolean
        Try
            dtaEHDParametros.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    Function UpdateSubCuencaVarEstado(ByVal elem As AqtEvalHidDataSet.EHDVarEstadoDataTable) As Boolean
        Try
            dtaEHDVarEstado.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The subcatchment files are stored in the same table and adapter as the file-based inflows,
    ''' here written as a whole table.
    ''' </summary>
    Function UpdateSubCuencaArchivos(ByVal elem As AQTDataSet.AportacionArchivoDataTable) As Boolean
        Try
            dtaAportacionesArchivo.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Saves one reservoir row. Its monthly volume and evaporation series live in the monthly mean
    ''' table saved by the next function.
    ''' </summary>
    Function UpdateEmbalseRow(ByVal elem As AQTDataSet.EmbalsesRow) As Boolean
        Try
            dtaEmbalse.Update(elem)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' One table holds the monthly series of every element type cleared in BorraElemento, so a
    ''' single Update writes them all.
    ''' </summary>
    Function UpdateTauxMensualMedio(ByVal Elem As AQTDataSet.TAuxMensualMedioDataTable) As Boolean
        Try
            dtaTAuxMensualMedio.Update(Elem)

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

End Class
