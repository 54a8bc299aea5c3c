Partial Public Class AQTDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableAportacion = CType(MyBase.Tables("Aportacion"),AportacionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAportacion) Is Nothing) Then
                Me.tableAportacion.InitVars
            End If
        End If
        Me.tableBombeosAdic = CType(MyBase.Tables("BombeosAdic"),BombeosAdicDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBombeosAdic) Is Nothing) Then
                Me.tableBombeosAdic.InitVars
            End If
        End If
        Me.tableCentralHidro = CType(MyBase.Tables("CentralHidro"),CentralHidroDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCentralHidro) Is Nothing) Then
                Me.tableCentralHidro.InitVars
            End If
        End If
        Me.tableDemandaCons = CType(MyBase.Tables("DemandaCons"),DemandaConsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDemandaCons) Is Nothing) Then
                Me.tableDemandaCons.InitVars
            End If
        End If
        Me.tableElemRetorno = CType(MyBase.Tables("ElemRetorno"),ElemRetornoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableElemRetorno) Is Nothing) Then
                Me.tableElemRetorno.InitVars
            End If
        End If
        Me.tableIndicAlarma = CType(MyBase.Tables("IndicAlarma"),IndicAlarmaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIndicAlarma) Is Nothing) Then
                Me.tableIndicAlarma.InitVars
            End If
        End If
        Me.tableModelos = CType(MyBase.Tables("Modelos"),ModelosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableModelos) Is Nothing) Then
                Me.tableModelos.InitVars
            End If
        End If
        Me.tableRecargaArtif = CType(MyBase.Tables("RecargaArtif"),RecargaArtifDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRecargaArtif) Is Nothing) Then
                Me.tableRecargaArtif.InitVars
            End If
        End If
        Me.tableTauxArchivos = CType(MyBase.Tables("TauxArchivos"),TauxArchivosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTauxArchivos) Is Nothing) Then
                Me.tableTauxArchivos.InitVars
            End If
        End If
        Me.tableTAuxCondiHidra = CType(MyBase.Tables("TAuxCondiHidra"),TAuxCondiHidraDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTAuxCondiHidra) Is Nothing) Then
                Me.tableTAuxCondiHidra.InitVars
            End If
        End If
        Me.tableTAuxElemTipo = CType(MyBase.Tables("TAuxElemTipo"),TAuxElemTipoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTAuxElemTipo) Is Nothing) Then
                Me.tableTAuxElemTipo.InitVars
            End If
        End If
        Me.tableTAuxEscElem = CType(MyBase.Tables("TAuxEscElem"),TAuxEscElemDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTAuxEscElem) Is Nothing) Then
                Me.tableTAuxEscElem.InitVars
            End If
        End If
        Me.tableTAuxGeomEmb = CType(MyBase.Tables("TAuxGeomEmb"),TAuxGeomEmbDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTAuxGeomEmb) Is Nothing) Then
                Me.tableTAuxGeomEmb.InitVars
            End If
        End If
        Me.tableTAuxIAEmbalses = CType(MyBase.Tables("TAuxIAEmbalses"),TAuxIAEmbalsesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTAuxIAEmbalses) Is Nothing) Then
                Me.tableTAuxIAEmbalses.InitVars
            End If
        End If
        Me.tableTAuxIAVolCoef = CType(MyBase.Tables("TAuxIAVolCoef"),TAuxIAVolCoefDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTAuxIAVolCoef) Is Nothing) Then
                Me.tableTAuxIAVolCoef.InitVars
            End If
        End If
        Me.tableTAuxMensualHistor = CType(MyBase.Tables("TAuxMensualHistor"),TAuxMensualHistorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTAuxMensualHistor) Is Nothing) Then
                Me.tableTAuxMensualHistor.InitVars
            End If
        End If
        Me.tableTAuxMensualMedio = CType(MyBase.Tables("TAuxMensualMedio"),TAuxMensualMedioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTAuxMensualMedio) Is Nothing) Then
                Me.tableTAuxMensualMedio.InitVars
            End If
        End If
        Me.tableTauxModelosTipos = CType(MyBase.Tables("TauxModelosTipos"),TauxModelosTiposDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTauxModelosTipos) Is Nothing) Then
                Me.tableTauxModelosTipos.InitVars
            End If
        End If
        Me.tableTAuxParCont = CType(MyBase.Tables("TAuxParCont"),TAuxParContDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTAuxParCont) Is Nothing) Then
                Me.tableTAuxParCont.InitVars
            End If
        End If
        Me.tableTAuxTipoDato = CType(MyBase.Tables("TAuxTipoDato"),TAuxTipoDatoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTAuxTipoDato) Is Nothing) Then
                Me.tableTAuxTipoDato.InitVars
            End If
        End If
        Me.tableTomaDemanda = CType(MyBase.Tables("TomaDemanda"),TomaDemandaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTomaDemanda) Is Nothing) Then
                Me.tableTomaDemanda.InitVars
            End If
        End If
        Me.tableEmbalses = CType(MyBase.Tables("Embalses"),EmbalsesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEmbalses) Is Nothing) Then
                Me.tableEmbalses.InitVars
            End If
        End If
        Me.tableAcuiferos = CType(MyBase.Tables("Acuiferos"),AcuiferosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAcuiferos) Is Nothing) Then
                Me.tableAcuiferos.InitVars
            End If
        End If
        Me.tableConducciones = CType(MyBase.Tables("Conducciones"),ConduccionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConducciones) Is Nothing) Then
                Me.tableConducciones.InitVars
            End If
        End If
        Me.tableAportacionArchivo = CType(MyBase.Tables("AportacionArchivo"),AportacionArchivoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAportacionArchivo) Is Nothing) Then
                Me.tableAportacionArchivo.InitVars
            End If
        End If
        Me.tableAcuifAutovalores = CType(MyBase.Tables("AcuifAutovalores"),AcuifAutovaloresDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAcuifAutovalores) Is Nothing) Then
                Me.tableAcuifAutovalores.InitVars
            End If
        End If
        Me.tableAcuifEstadoInicial = CType(MyBase.Tables("AcuifEstadoInicial"),AcuifEstadoInicialDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAcuifEstadoInicial) Is Nothing) Then
                Me.tableAcuifEstadoInicial.InitVars
            End If
        End If
        Me.tableMC_ctmt1orden = CType(MyBase.Tables("MC_ctmt1orden"),MC_ctmt1ordenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_ctmt1orden) Is Nothing) Then
                Me.tableMC_ctmt1orden.InitVars
            End If
        End If
        Me.tableMC_curvasModulacion = CType(MyBase.Tables("MC_curvasModulacion"),MC_curvasModulacionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_curvasModulacion) Is Nothing) Then
                Me.tableMC_curvasModulacion.InitVars
            End If
        End If
        Me.tableMC_DatosGenerales = CType(MyBase.Tables("MC_DatosGenerales"),MC_DatosGeneralesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_DatosGenerales) Is Nothing) Then
                Me.tableMC_DatosGenerales.InitVars
            End If
        End If
        Me.tableMC_Depuracion = CType(MyBase.Tables("MC_Depuracion"),MC_DepuracionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_Depuracion) Is Nothing) Then
                Me.tableMC_Depuracion.InitVars
            End If
        End If
        Me.tableMC_DGConducciones = CType(MyBase.Tables("MC_DGConducciones"),MC_DGConduccionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_DGConducciones) Is Nothing) Then
                Me.tableMC_DGConducciones.InitVars
            End If
        End If
        Me.tableMC_DGEmbalses = CType(MyBase.Tables("MC_DGEmbalses"),MC_DGEmbalsesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_DGEmbalses) Is Nothing) Then
                Me.tableMC_DGEmbalses.InitVars
            End If
        End If
        Me.tableMC_OxigenoDisuelto = CType(MyBase.Tables("MC_OxigenoDisuelto"),MC_OxigenoDisueltoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_OxigenoDisuelto) Is Nothing) Then
                Me.tableMC_OxigenoDisuelto.InitVars
            End If
        End If
        Me.tableMC_TAuxCargaContDifusa = CType(MyBase.Tables("MC_TAuxCargaContDifusa"),MC_TAuxCargaContDifusaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_TAuxCargaContDifusa) Is Nothing) Then
                Me.tableMC_TAuxCargaContDifusa.InitVars
            End If
        End If
        Me.tableMC_TAuxTablas = CType(MyBase.Tables("MC_TAuxTablas"),MC_TAuxTablasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_TAuxTablas) Is Nothing) Then
                Me.tableMC_TAuxTablas.InitVars
            End If
        End If
        Me.tableMC_Temperatura = CType(MyBase.Tables("MC_Temperatura"),MC_TemperaturaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_Temperatura) Is Nothing) Then
                Me.tableMC_Temperatura.InitVars
            End If
        End If
        Me.tableMCDatosGeneralesContaminantes = CType(MyBase.Tables("MCDatosGeneralesContaminantes"),MCDatosGeneralesContaminantesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMCDatosGeneralesContaminantes) Is Nothing) Then
                Me.tableMCDatosGeneralesContaminantes.InitVars
            End If
        End If
        Me.tableMC_ContaminantesArbitrarios = CType(MyBase.Tables("MC_ContaminantesArbitrarios"),MC_ContaminantesArbitrariosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_ContaminantesArbitrarios) Is Nothing) Then
                Me.tableMC_ContaminantesArbitrarios.InitVars
            End If
        End If
        Me.tableElementosTipos = CType(MyBase.Tables("ElementosTipos"),ElementosTiposDataTable)
        If (initTable = true) Then
            If (Not (Me.tableElementosTipos) Is Nothing) Then
                Me.tableElementosTipos.InitVars
            End If
        End If
        Me.tableMC_ContaminacionDifusa = CType(MyBase.Tables("MC_ContaminacionDifusa"),MC_ContaminacionDifusaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_ContaminacionDifusa) Is Nothing) Then
                Me.tableMC_ContaminacionDifusa.InitVars
            End If
        End If
        Me.tableAcuifAEPozos = CType(MyBase.Tables("AcuifAEPozos"),AcuifAEPozosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAcuifAEPozos) Is Nothing) Then
                Me.tableAcuifAEPozos.InitVars
            End If
        End If
        Me.tableMC_CondInicial = CType(MyBase.Tables("MC_CondInicial"),MC_CondInicialDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_CondInicial) Is Nothing) Then
                Me.tableMC_CondInicial.InitVars
            End If
        End If
        Me.tableAcuifMatrizdePaso = CType(MyBase.Tables("AcuifMatrizdePaso"),AcuifMatrizdePasoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAcuifMatrizdePaso) Is Nothing) Then
                Me.tableAcuifMatrizdePaso.InitVars
            End If
        End If
        Me.tableTAuxAccElem = CType(MyBase.Tables("TAuxAccElem"),TAuxAccElemDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTAuxAccElem) Is Nothing) Then
                Me.tableTAuxAccElem.InitVars
            End If
        End If
        Me.tableMC_TAuxArchivos = CType(MyBase.Tables("MC_TAuxArchivos"),MC_TAuxArchivosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_TAuxArchivos) Is Nothing) Then
                Me.tableMC_TAuxArchivos.InitVars
            End If
        End If
        Me.tableMC_alarmas = CType(MyBase.Tables("MC_alarmas"),MC_alarmasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_alarmas) Is Nothing) Then
                Me.tableMC_alarmas.InitVars
            End If
        End If
        Me.tableMC_TAuxUmbralAlarma = CType(MyBase.Tables("MC_TAuxUmbralAlarma"),MC_TAuxUmbralAlarmaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_TAuxUmbralAlarma) Is Nothing) Then
                Me.tableMC_TAuxUmbralAlarma.InitVars
            End If
        End If
        Me.tableResulAnual = CType(MyBase.Tables("ResulAnual"),ResulAnualDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResulAnual) Is Nothing) Then
                Me.tableResulAnual.InitVars
            End If
        End If
        Me.tableResulMensualHistor = CType(MyBase.Tables("ResulMensualHistor"),ResulMensualHistorDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResulMensualHistor) Is Nothing) Then
                Me.tableResulMensualHistor.InitVars
            End If
        End If
        Me.tableResulMensualMedio = CType(MyBase.Tables("ResulMensualMedio"),ResulMensualMedioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResulMensualMedio) Is Nothing) Then
                Me.tableResulMensualMedio.InitVars
            End If
        End If
        Me.tableArchivosSimulacion = CType(MyBase.Tables("ArchivosSimulacion"),ArchivosSimulacionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableArchivosSimulacion) Is Nothing) Then
                Me.tableArchivosSimulacion.InitVars
            End If
        End If
        Me.tableMC_ArchivosSimulacion = CType(MyBase.Tables("MC_ArchivosSimulacion"),MC_ArchivosSimulacionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_ArchivosSimulacion) Is Nothing) Then
                Me.tableMC_ArchivosSimulacion.InitVars
            End If
        End If
        Me.tableEscenario = CType(MyBase.Tables("Escenario"),EscenarioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEscenario) Is Nothing) Then
                Me.tableEscenario.InitVars
            End If
        End If
        Me.tableVersion = CType(MyBase.Tables("Version"),VersionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVersion) Is Nothing) Then
                Me.tableVersion.InitVars
            End If
        End If
        Me.tableTAuxInfoAnex = CType(MyBase.Tables("TAuxInfoAnex"),TAuxInfoAnexDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTAuxInfoAnex) Is Nothing) Then
                Me.tableTAuxInfoAnex.InitVars
            End If
        End If
        Me.tableAportacionHistorica = CType(MyBase.Tables("AportacionHistorica"),AportacionHistoricaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAportacionHistorica) Is Nothing) Then
                Me.tableAportacionHistorica.InitVars
            End If
        End If
        Me.tableAportacionMedia = CType(MyBase.Tables("AportacionMedia"),AportacionMediaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAportacionMedia) Is Nothing) Then
                Me.tableAportacionMedia.InitVars
            End If
        End If
        Me.tableResulGarantias = CType(MyBase.Tables("ResulGarantias"),ResulGarantiasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResulGarantias) Is Nothing) Then
                Me.tableResulGarantias.InitVars
            End If
        End If
        Me.tableRK_Estadisticas = CType(MyBase.Tables("RK_Estadisticas"),RK_EstadisticasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRK_Estadisticas) Is Nothing) Then
                Me.tableRK_Estadisticas.InitVars
            End If
        End If
        Me.tableRK_Isop = CType(MyBase.Tables("RK_Isop"),RK_IsopDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRK_Isop) Is Nothing) Then
                Me.tableRK_Isop.InitVars
            End If
        End If
        Me.tableMCTX_Concentraciones = CType(MyBase.Tables("MCTX_Concentraciones"),MCTX_ConcentracionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMCTX_Concentraciones) Is Nothing) Then
                Me.tableMCTX_Concentraciones.InitVars
            End If
        End If
        Me.tableMCTX_DatosGenerales = CType(MyBase.Tables("MCTX_DatosGenerales"),MCTX_DatosGeneralesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMCTX_DatosGenerales) Is Nothing) Then
                Me.tableMCTX_DatosGenerales.InitVars
            End If
        End If
        Me.tableMCTX_SolidosSusp = CType(MyBase.Tables("MCTX_SolidosSusp"),MCTX_SolidosSuspDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMCTX_SolidosSusp) Is Nothing) Then
                Me.tableMCTX_SolidosSusp.InitVars
            End If
        End If
        Me.tableMCTX_Toxicos = CType(MyBase.Tables("MCTX_Toxicos"),MCTX_ToxicosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMCTX_Toxicos) Is Nothing) Then
                Me.tableMCTX_Toxicos.InitVars
            End If
        End If
        Me.tableGIS_Elementos = CType(MyBase.Tables("GIS_Elementos"),GIS_ElementosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGIS_Elementos) Is Nothing) Then
                Me.tableGIS_Elementos.InitVars
            End If
        End If
        Me.tableGIS_Puntos = CType(MyBase.Tables("GIS_Puntos"),GIS_PuntosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGIS_Puntos) Is Nothing) Then
                Me.tableGIS_Puntos.InitVars
            End If
        End If
        Me.tableGISCoordenadas = CType(MyBase.Tables("GISCoordenadas"),GISCoordenadasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGISCoordenadas) Is Nothing) Then
                Me.tableGISCoordenadas.InitVars
            End If
        End If
        Me.tableGistoSimGes = CType(MyBase.Tables("GistoSimGes"),GistoSimGesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGistoSimGes) Is Nothing) Then
                Me.tableGistoSimGes.InitVars
            End If
        End If
        Me.tableGisCapas = CType(MyBase.Tables("GisCapas"),GisCapasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGisCapas) Is Nothing) Then
                Me.tableGisCapas.InitVars
            End If
        End If
        Me.tableTAuxFuncionesCapa = CType(MyBase.Tables("TAuxFuncionesCapa"),TAuxFuncionesCapaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTAuxFuncionesCapa) Is Nothing) Then
                Me.tableTAuxFuncionesCapa.InitVars
            End If
        End If
        Me.tablePlayDatos = CType(MyBase.Tables("PlayDatos"),PlayDatosDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePlayDatos) Is Nothing) Then
                Me.tablePlayDatos.InitVars
            End If
        End If
        Me.tableDatosCalidad = CType(MyBase.Tables("DatosCalidad"),DatosCalidadDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDatosCalidad) Is Nothing) Then
                Me.tableDatosCalidad.InitVars
            End If
        End If
        Me.tableMC_Curvas = CType(MyBase.Tables("MC_Curvas"),MC_CurvasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMC_Curvas) Is Nothing) Then
                Me.tableMC_Curvas.InitVars
            End If
        End If
        Me.tableTiposAE = CType(MyBase.Tables("TiposAE"),TiposAEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTiposAE) Is Nothing) Then
                Me.tableTiposAE.InitVars
            End If
        End If
        Me.tableSimRiskVolIniEmbalses = CType(MyBase.Tables("SimRiskVolIniEmbalses"),SimRiskVolIniEmbalsesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSimRiskVolIniEmbalses) Is Nothing) Then
                Me.tableSimRiskVolIniEmbalses.InitVars
            End If
        End If
        Me.tableSimRiskAporPrevias = CType(MyBase.Tables("SimRiskAporPrevias"),SimRiskAporPreviasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSimRiskAporPrevias) Is Nothing) Then
                Me.tableSimRiskAporPrevias.InitVars
            End If
        End If
    End Sub
    
End Class
