' Opens the database connection of each table adapter listed, one call per adapter, grouped under
' comments by model area: auxiliary tables, scenarios, elements, inflows, hydro plants,
' reservoirs, aquifers, water quality, GIS, interface, results, hydrological evaluation and point
' data. The calls run strictly in sequence with no error handling. If any Open throws, the method
' stops there: connections already opened stay open and every later one stays closed.
Imports AQTData.AQTDataSetTableAdapters
Imports System.Data.OleDb

Partial Public Class Data

    'Escenario

    'Tablas Auxiliares

    ' SIMPARAM
    'Conducciones

    'Aportacion

    'Elemento

    'CentralHidroEléctrica

    'Embalse

    'Acuifero


    'Interfaz

    'AportacionIntegracion

    'Calidad

    'Resultados Carpeta Resultados

    'GIS

    'EvalHid
    

    'Datos plays

    Public Sub AbrirConexionBD()
        'Tablas Auxiliares
        dtTipoElemento.Connection.Open()
        ' Each line here only opens its adapter's connection; nothing is filled or queried in this
        ' method.
        dtaEscElem.Connection.Open()
        dtaTiposElem.Connection.Open()
        dtaConduccion.Connection.Open()
        dtaTAuxMensualMedio.Connection.Open()
        dtaTAuxMensualHistorico.Connection.Open()
        dtaIndicAlarma.Connection.Open()
        dtaIndicIAEmbalses.Connection.Open()
        dtaIndicIACoef.Connection.Open()

        'Escenarios
        dtEscenarios.Connection.Open()


        'Elemento
        dtaAccElem.Connection.Open()
        dtaParamControl.Connection.Open()
        dtaDemanda.Connection.Open()
        dtaToma.Connection.Open()
        dtaRetorno.Connection.Open()
        dtaRecarga.Connection.Open()

        'Aportación
        dtaAportaciones.Connection.Open()
        dtaAportacionesArchivo.Connection.Open()
        dtaBombeosAdic.Connection.Open()

        'Central Hidro Eléctrica
        dtaCentralHidro.Connection.Open()

        'Embalse
        dtaEmbalse.Connection.Open()
        dtaGeometria.Connection.Open()

        'Acuifero
        dtaAcuifero.Connection.Open()
        dtaAcuifAutovalores.Connection.Open()
        dtaAcuifEstadoInicial.Connection.Open()
        dtaAcuifAEPozos.Connection.Open()
        dtaAcuifMatrizPaso.Connection.Open()

        'Contaminación
        dtaDGConducciones.Connection.Open()
        ' This quality-model group is the longest block of calls, so an exception partway through
        ' it leaves the rest of the group and every later group unopened.
        dtaMCtAux.Connection.Open()
        dtaMCTemperatura.Connection.Open()
        dtaMCCurva.Connection.Open()
        dtaMCOxigeno.Connection.Open()
        dtaMCContaArbitrarios.Connection.Open()
        dtaMCContaDifusa.Connection.Open()
        dtaMCCondIniciales.Connection.Open()
        dtaMCDepuracion.Connection.Open()
        dtaMCDatosGeneralesContaminantes.Connection.Open()
        dtaMC_DatosGenerales.Connection.Open()
        dtaMCCtte1Orden.Connection.Open()
        dtaMCCargaDifusa.Connection.Open()
        dtaDGEmbalses.Connection.Open()

        'GIS
        dtaGisCapas.Connection.Open()
        dtaGis2Simges.Connection.Open()
        dtaElementosTipos.Connection.Open()
        dtaGisFuncionesCapa.Connection.Open()

        'Interfaz
        dtaTauxArchivos.Connection.Open()
        dtaInfoAnex.Connection.Open()
        dtaArchivosSimulacion.Connection.Open()
        dtaMCArchivosSimulacion.Connection.Open()

       
        ' This call sits between the interface and inflow-integration groups with no heading of
        ' its own.
        dtaVersion.Connection.Open()

        'Aportaciones-integracion
        dtaApoHisto.Connection.Open()
        ' The pivot adapters are opened after the historical series adapter, in the order the
        ' groups are written.
        dtaApoHistoPivot.Connection.Open()
        dtaApoMediaPivot.Connection.Open()

        'Resultados Carpeta Resultados
        dtaRKEstadisticas.Connection.Open()
        dtaRKIsoP.Connection.Open()

        'Contaminacion Normas de Calidad
        dtaMCTX_DatosGenerales.Connection.Open()
        dtaMCTX_Concentraciones.Connection.Open()
        dtaMCTX_SolidosSusp.Connection.Open()
        dtaMCTX_Toxicos.Connection.Open()

        'gis
        dtaGis_Elementos.Connection.Open()
        dtaGis_Puntos.Connection.Open()
        dtaGisCoordenadas.Connection.Open()

        'EvalHid
        dtaEHDCuenca.Connection.Open()
        ' These hydrological-evaluation adapters and the point-data adapter below are opened last,
        ' so they are the first left closed when any earlier Open fails.
        dtaEHDModelos.Connection.Open()
        dtaEHDParametros.Connection.Open()
        dtaEHDVarEstado.Connection.Open()
        dtaEHDValores0.Connection.Open()
        dtaEHDArchivos.Connection.Open()
        dtaEHDUnidades.Connection.Open()

        'Puntos de datos 
        taPlayDatos.Connection.Open()

    End Sub

End Class
