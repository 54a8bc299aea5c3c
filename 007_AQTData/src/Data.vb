' Keeps one application-wide set of typed table adapters and data tables over a single Jet OLE DB
' database, grouped by subject: scenarios and element types, inflows, demands, reservoirs,
' aquifers, water quality, results, GIS, EvalHid and playback. Private fields hold the state of
' the open project. Among them is the database path that ConnectString appends to the provider
' prefix and assigns to each adapter's connection. CerrarConexionBD closes those same connections,
' and both methods name the same adapters in matching groups. Any adapter added here needs a line
' in both methods, or it is neither re-pointed nor closed.
Imports System.Data.OleDb

Partial Public Class Data
    ''' <summary>
    ''' Jet 4.0 OLE DB prefix that ends in the Data Source key. ConnectString appends m_praBaseDatos
    ''' to it directly, with no quoting and no trailing semicolon, so that field must hold only the
    ''' database file path. The Jet 4.0 provider is a 32-bit component, so the process must run as
    ''' 32-bit for these connections to open.
    ''' </summary>
    Private Const str_Connnec As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
    ''' <summary>
    ''' Packs the assembly version into one number as major plus minor over 100. Version 2.15 gives
    ''' 2 + 15/100 = 2.15, and version 2.5 gives 2 + 5/100 = 2.05. Being a Single, the result is
    ''' approximate and is not fit for exact equality tests.
    ''' </summary>
    Dim Version As Single = My.Application.Info.Version.Major + (My.Application.Info.Version.Minor / 100)

    'Tabla de Escenarios para poder acceder a los escenarios en toda la aplicación
    Public dtEscenarios As New AQTDataSetTableAdapters.EscenarioTableAdapter
    ''' <summary>
    ''' Typed table kept alongside the scenario adapter above. Neither method here fills it, so it
    ''' stays empty until a Fill call loads rows into it.
    ''' </summary>
    Public dsEscenarios As New AQTDataSet.EscenarioDataTable
    'Datasets de los tipos de elementos para poder acceder a través del programa
    Public dtTipoElemento As New AQTDataSetTableAdapters.TAuxEscElemTableAdapter
    ''' <summary>
    ''' dtTipoElemento is a TAuxEscElemTableAdapter, the same adapter type as dtaEscElem further
    ''' down. The two are separate instances: each gets the connection string in its own line of
    ''' ConnectString and is closed separately.
    ''' </summary>
    Public dsTipoElemento As New AQTDataSet.TAuxEscElemDataTable
    'Tabla de definición de los elementos, esta tabla define los elementos de los tipos indicados.
    Public dtaElementosTipos As New AQTDataSetTableAdapters.ElementosTiposTableAdapter
    'Tale de tipos de elementos 
    Public dtaTiposElem As New AQTDataSetTableAdapters.TAuxElemTipoTableAdapter
    'Tabla de elementos del escenario (Adyacentes)
    Public dtaEscElem As New AQTDataSetTableAdapters.TAuxEscElemTableAdapter
    'Tabla de Información adyacente a los elementos del escenario
    Public dtaInfoAnex As New AQTDataSetTableAdapters.TAuxInfoAnexTableAdapter
    'Datasets de los componentes de ficheros aUx.tables y la versión.
    Public dtaVersion As New AQTDataSetTableAdapters.VersionTableAdapter
    ''' <summary>
    ''' dsVersion is a typed table paired with dtaVersion. Like the other data tables here, it holds
    ''' no connection and is not touched by ConnectString or CerrarConexionBD.
    ''' </summary>
    Public dsVersion As New AQTDataSet.VersionDataTable
    Public dtaConduccion As New AQTDataSetTableAdapters.ConduccionesTableAdapter

    'Tablas para la creación de pivots,,
    Public dtaTAuxMensualMedio As New AQTDataSetTableAdapters.TAuxMensualMedioTableAdapter
    ''' <summary>
    ''' Same adapter type as dtaApoHisto, declared under the historical inflows. Both instances are
    ''' re-pointed and closed independently, so either one reads the same monthly historical table
    ''' once ConnectString has run.
    ''' </summary>
    Public dtaTAuxMensualHistorico As New AQTDataSetTableAdapters.TAuxMensualHistorTableAdapter

    'Tablas de Indicadores de Alarma, dentro de los datos de resultados
    Public dtaIndicAlarma As New AQTDataSetTableAdapters.IndicAlarmaTableAdapter
    Public dtaIndicIAEmbalses As New AQTDataSetTableAdapters.TAuxIAEmbalsesTableAdapter
    Public dtaIndicIACoef As New AQTDataSetTableAdapters.TAuxIAVolCoefTableAdapter

    Public dtaAportaciones As New AQTDataSetTableAdapters.AportacionTableAdapter
    Public dtaAportacionesArchivo As New AQTDataSetTableAdapters.AportacionArchivoTableAdapter
    Public dtaBombeosAdic As New AQTDataSetTableAdapters.BombeosAdicTableAdapter


    'Datasets y tablas para la carga de los datos simges
    Public dtaAccElem As New AQTDataSetTableAdapters.TAuxAccElemTableAdapter
    Public dtaParamControl As New AQTDataSetTableAdapters.TAuxParContTableAdapter


    'Tabla para los datos de Demandas
    Public dtaDemanda As New AQTDataSetTableAdapters.DemandaConsTableAdapter
    Public dtaRetorno As New AQTDataSetTableAdapters.ElemRetornoTableAdapter


    Public dtaRecarga As New AQTDataSetTableAdapters.RecargaArtifTableAdapter

    'Tablas y DT para las toma de demanda
    Public dtaToma As New AQTDataSetTableAdapters.TomaDemandaTableAdapter

    'Tabla para las Centrales Hidroeléctricas
    Public dtaCentralHidro As New AQTDataSetTableAdapters.CentralHidroTableAdapter

    'Tabla de definición de Embalses
    Public dtaEmbalse As New AQTDataSetTableAdapters.EmbalsesTableAdapter
    Public dtaGeometria As New AQTDataSetTableAdapters.TAuxGeomEmbTableAdapter

    ' Tablas de Acuíferos
    Public dtaAcuifero As New AQTDataSetTableAdapters.AcuiferosTableAdapter
    Public dtaAcuifAutovalores As New AQTDataSetTableAdapters.AcuifAutovaloresTableAdapter
    Public dtaAcuifEstadoInicial As New AQTDataSetTableAdapters.AcuifEstadoInicialTableAdapter
    Public dtaAcuifAEPozos As New AQTDataSetTableAdapters.AcuifAEPozosTableAdapter
    Public dtaAcuifMatrizPaso As New AQTDataSetTableAdapters.AcuifMatrizdePasoTableAdapter

    'Tablas para las conducciones y demás elementos
    Public dtaTauxArchivos As New AQTDataSetTableAdapters.TauxArchivosTableAdapter
    Public dtaArchivosSimulacion As New AQTDataSetTableAdapters.ArchivosSimulacionTableAdapter

    'Tablas de Aportaciones históricas y Medias para Nodos y Embalses
    Public dtaApoHisto As New AQTDataSetTableAdapters.TAuxMensualHistorTableAdapter
    Public dtaApoHistoPivot As New AQTDataSetTableAdapters.AportacionHistoricaTableAdapter
    Public dtaApoMediaPivot As New AQTDataSetTableAdapters.AportacionMediaTableAdapter

    'Tablas para el modelo de calidad.
    Public dtaDGConducciones As New AQTDataSetTableAdapters.MC_DGConduccionesTableAdapter
    Public dtaMCtAux As New AQTDataSetTableAdapters.MC_TAuxTablasTableAdapter
    Public dtaMCTemperatura As New AQTDataSetTableAdapters.MC_TemperaturaTableAdapter
    Public dtaMCOxigeno As New AQTDataSetTableAdapters.MC_OxigenoDisueltoTableAdapter
    Public dtaMCCurva As New AQTDataSetTableAdapters.MC_curvasModulacionTableAdapter
    Public dtaMCContaArbitrarios As New AQTDataSetTableAdapters.MC_ContaminantesArbitrariosTableAdapter
    Public dtaMCContaDifusa As New AQTDataSetTableAdapters.MC_ContaminacionDifusaTableAdapter
    Public dtaMCCondIniciales As New AQTDataSetTableAdapters.MC_CondInicialTableAdapter
    Public dtaMCDepuracion As New AQTDataSetTableAdapters.MC_DepuracionTableAdapter
    Public dtaMCDatosGeneralesContaminantes As New AQTDataSetTableAdapters.MCDatosGeneralesContaminantesTableAdapter
    Public dtaMC_DatosGenerales As New AQTDataSetTableAdapters.MC_DatosGeneralesTableAdapter
    Public dtaDGEmbalses As New AQTDataSetTableAdapters.MC_DGEmbalsesTableAdapter
    Public dtaMCCtte1Orden As New AQTDataSetTableAdapters.MC_ctmt1ordenTableAdapter
    Public dtaMCCargaDifusa As New AQTDataSetTableAdapters.MC_TAuxCargaContDifusaTableAdapter
    Public dtaMCArchivosSimulacion As New AQTDataSetTableAdapters.MC_ArchivosSimulacionTableAdapter

    'Tablas para la calidad de agua embalsada.
    Public dtaMCTX_DatosGenerales As New AQTDataSetTableAdapters.MCTX_DatosGeneralesTableAdapter
    Public dtaMCTX_Concentraciones As New AQTDataSetTableAdapters.MCTX_ConcentracionesTableAdapter
    Public dtaMCTX_SolidosSusp As New AQTDataSetTableAdapters.MCTX_SolidosSuspTableAdapter
    Public dtaMCTX_Toxicos As New AQTDataSetTableAdapters.MCTX_ToxicosTableAdapter

    'Datasets y TableAdapters para los resultados de GIS, las estadísticas, percentiles y la creación de isolíneas
    Public dtaRKEstadisticas As New AQTDataSetTableAdapters.RK_EstadisticasTableAdapter
    Public dtaRKIsoP As New AQTDataSetTableAdapters.RK_IsopTableAdapter

    'Tablas y elementos para gestión de SIG.
    Public dtaGisCapas As New AQTDataSetTableAdapters.GisCapasTableAdapter
    Public dtaGis2Simges As New AQTDataSetTableAdapters.GistoSimGesTableAdapter
    Public dtaGisFuncionesCapa As New AQTDataSetTableAdapters.TAuxFuncionesCapaTableAdapter

    Public dtaGis_Elementos As New AQTDataSetTableAdapters.GIS_ElementosTableAdapter
    Public dtaGis_Puntos As New AQTDataSetTableAdapters.GIS_PuntosTableAdapter
    Public dtaGisCoordenadas As New AQTDataSetTableAdapters.GISCoordenadasTableAdapter
    ''' <summary>
    ''' Untyped Hashtable with no database connection. Neither ConnectString nor CerrarConexionBD
    ''' touches it, so its entries are not reset when the database path changes.
    ''' </summary>
    Public htDBFCapas As New Hashtable

    'Tablas y Elementos de Evalhid
    Public dtaEHDCuenca As New AqtEvalHidDataSetTableAdapters.EHDCuencaTableAdapter
    Public dtaEHDModelos As New AqtEvalHidDataSetTableAdapters.EHDModelosTableAdapter
    Public dtaEHDParametros As New AqtEvalHidDataSetTableAdapters.EHDParametrosTableAdapter
    Public dtaEHDVarEstado As New AqtEvalHidDataSetTableAdapters.EHDVarEstadoTableAdapter
    Public dtaEHDValores0 As New AqtEvalHidDataSetTableAdapters.EHDValores0TableAdapter
    Public dtaEHDArchivos As New AqtEvalHidDataSetTableAdapters.ArchivosTableAdapter
    Public dtaEHDUnidades As New AqtEvalHidDataSetTableAdapters.EHDUnidadesTableAdapter

    'Elementos para realizar el playback
    Public taPlayDatos As New AQTDataSetTableAdapters.PlayDatosTableAdapter
    ''' <summary>
    ''' Typed table for playback rows; it only holds data, so it needs no connection of its own,
    ''' unlike taPlayDatos above.
    ''' </summary>
    Public dtPlayDatos As New AQTDataSet.PlayDatosDataTable


#Region " Variables Generales"
    ''' <summary>
    ''' Public flags that default to False; nothing in these methods reads or sets them.
    ''' </summary>
    Public praModelarGesCal As Boolean = False
    Public praModelarSimRisk As Boolean = False
    Public bCargandoProyecto As Boolean = False
#End Region
#Region " Variables Privadas"
    ''' <summary>
    ''' Declared As Object, so any member call through it is late bound and resolved only at run
    ''' time.
    ''' </summary>
    Private _Main As Object
    Private _ImportandoTopologia As Boolean = False
    Private mSinCambios As Boolean = True
    ''' <summary>
    ''' Database file path read by ConnectString once per adapter. It has to hold the path before
    ''' that method runs, because the concatenated text is stored in each connection and is not
    ''' rebuilt afterwards.
    ''' </summary>
    Private m_praBaseDatos As String
    Private m_praTopologia As String
    Private m_praCodEscenario As Integer
    Private m_praNombreEscenario As String
    Private m_praNombreModelo As String
    Private m_praTipoModelo As String
    ''' <summary>
    ''' These OptiGes and EvalHid flags are private and default to False, unlike the public GesCal
    ''' and SimRisk flags above.
    ''' </summary>
    Private m_praModelarOptiGes As Boolean = False
    Private m_praModelarEvalHid As Boolean = False
    Private m_SysFileName As String
    Private m_praPathEscenario As String
    Private m_praArchResul As String
    Private m_praArchAport As String
    Private m_praArchGescal As String
    Private m_praArchAportGescal As String
#End Region

#Region " Datos generales del escenario "
    'Datos generales de calidad de agua
    Public m_MCDatosGenerales As AQTDataSet.MC_DatosGeneralesRow
#End Region

    Private m_praNumEscenarios As Integer
    Private mDatosAportacionesSimGes As Integer
    Private mDatosAportacionesGesCal As Integer
    Private _praArchEvalHidPrecipitacion As String
    Private _praArchEvalHidTemperatura As String
    Private _praArchEvalHidETP As String

    ' Lista con la columna donde se encuentra la información de cada una de las estaciones
    Private _praColumnasEvalHidPrecipitacion As List(Of String)
    Private _praColumnasEvalHidTemperatura As List(Of String)
    Private _praColumnasEvalHidETP As List(Of String)

    Private _praEHDPasoTiempo As Integer

#Region " ConnectinString "
    ''' <summary>
    ''' Re-points each adapter at the database in m_praBaseDatos, building prefix plus path afresh
    ''' for every adapter so that all connections end up with identical text. An OleDbConnection
    ''' throws InvalidOperationException if its ConnectionString is changed while it is open, so
    ''' CerrarConexionBD has to run first when switching databases. No connection is opened here, so
    ''' a wrong path only surfaces at the first Fill or Update on an adapter.
    ''' </summary>
    Sub ConnectString()

        ' Example: with m_praBaseDatos set to modelo.mdb, the stored text is
        ' Provider=Microsoft.Jet.OLEDB.4.0;Data Source=modelo.mdb.
        dtTipoElemento.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaEscElem.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaTiposElem.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaConduccion.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaTAuxMensualMedio.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaTAuxMensualHistorico.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaIndicAlarma.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaIndicIAEmbalses.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaIndicIACoef.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        ' Assignment order carries no meaning: each line touches only its own adapter's
        ' connection, so lines can be moved or added anywhere in the method.
        dtEscenarios.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaAccElem.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaParamControl.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaDemanda.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaToma.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaRetorno.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaRecarga.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaAportaciones.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaAportacionesArchivo.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaBombeosAdic.Connection.ConnectionString = str_Connnec + m_praBaseDatos

        dtaCentralHidro.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaEmbalse.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaGeometria.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaAcuifero.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaAcuifAutovalores.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaAcuifEstadoInicial.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaAcuifAEPozos.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaAcuifMatrizPaso.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaDGConducciones.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaMCtAux.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaMCTemperatura.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaMCCurva.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaMCOxigeno.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaMCContaArbitrarios.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaMCContaDifusa.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaMCCondIniciales.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaMCDepuracion.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaMCDatosGeneralesContaminantes.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaMC_DatosGenerales.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaMCCtte1Orden.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaMCCargaDifusa.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaDGEmbalses.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaGisCapas.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaGis2Simges.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaElementosTipos.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaGisFuncionesCapa.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaTauxArchivos.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaInfoAnex.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaArchivosSimulacion.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaMCArchivosSimulacion.Connection.ConnectionString = str_Connnec + m_praBaseDatos

        ' The version adapter is pointed at the same file, so version rows come from the project
        ' database itself.
        dtaVersion.Connection.ConnectionString = str_Connnec + m_praBaseDatos

        ' Datos de resultados
        dtaApoHisto.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaApoHistoPivot.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaApoMediaPivot.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaRKEstadisticas.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaRKIsoP.Connection.ConnectionString = str_Connnec + m_praBaseDatos

        'Tablas de resulatdos del modulo MC
        dtaMCTX_DatosGenerales.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaMCTX_Concentraciones.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaMCTX_SolidosSusp.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        ' The reservoir water-quality result adapters also use the project database, not a
        ' separate results file.
        dtaMCTX_Toxicos.Connection.ConnectionString = str_Connnec + m_praBaseDatos

        'Tablas para Gestión de SIG. incorporadas en estos módulos para tener acceso en dos Dlls diferentes
        dtaGis_Elementos.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaGis_Puntos.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaGisCoordenadas.Connection.ConnectionString = str_Connnec + m_praBaseDatos

        ' The EvalHid adapters belong to AqtEvalHidDataSet, yet they receive the same text, so
        ' both typed datasets read one database file.
        dtaEHDCuenca.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaEHDModelos.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaEHDParametros.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaEHDVarEstado.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaEHDValores0.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaEHDArchivos.Connection.ConnectionString = str_Connnec + m_praBaseDatos
        dtaEHDUnidades.Connection.ConnectionString = str_Connnec + m_praBaseDatos


        'Elementos 
        taPlayDatos.Connection.ConnectionString = str_Connnec + m_praBaseDatos

    End Sub
#End Region
#Region " CerrarConexionBD"
    ''' <summary>
    ''' Closes each adapter connection, in the same groups used by ConnectString. Calling Close on
    ''' an already closed OleDbConnection does nothing, so this can run more than once, or before
    ''' any adapter was used, without error. The adapters keep their connection strings, so a later
    ''' Fill reopens the same file. To use another database, set the path and then call
    ''' ConnectString after this method.
    ''' </summary>
    Public Sub CerrarConexionBD()

        ' The method has no error handling, so if reading Connection or calling Close throws for
        ' one adapter, the lines after it do not run and those connections stay open.
        Me.dtTipoElemento.Connection.Close()
        Me.dtaEscElem.Connection.Close()
        Me.dtaTiposElem.Connection.Close()
        Me.dtaConduccion.Connection.Close()

        'Tablas para Consultas de resultados
        Me.dtaTAuxMensualMedio.Connection.Close()
        Me.dtaTAuxMensualHistorico.Connection.Close()
        Me.dtaIndicAlarma.Connection.Close()
        Me.dtaIndicIAEmbalses.Connection.Close()
        Me.dtaIndicIACoef.Connection.Close()

        Me.dtEscenarios.Connection.Close()
        Me.dtaAccElem.Connection.Close()

        Me.dtaParamControl.Connection.Close()

        Me.dtaDemanda.Connection.Close()
        Me.dtaToma.Connection.Close()
        Me.dtaRetorno.Connection.Close()

        Me.dtaRecarga.Connection.Close()

        Me.dtaAportaciones.Connection.Close()
        Me.dtaAportacionesArchivo.Connection.Close()
        Me.dtaBombeosAdic.Connection.Close()

        Me.dtaCentralHidro.Connection.Close()
        Me.dtaEmbalse.Connection.Close()
        Me.dtaGeometria.Connection.Close()

        Me.dtaAcuifero.Connection.Close()
        Me.dtaAcuifAutovalores.Connection.Close()
        Me.dtaAcuifEstadoInicial.Connection.Close()
        Me.dtaAcuifAEPozos.Connection.Close()
        Me.dtaAcuifMatrizPaso.Connection.Close()

        Me.dtaDGConducciones.Connection.Close()
        Me.dtaMCtAux.Connection.Close()
        Me.dtaMCTemperatura.Connection.Close()
        Me.dtaMCCurva.Connection.Close()
        Me.dtaMCOxigeno.Connection.Close()
        Me.dtaMCContaArbitrarios.Connection.Close()
        Me.dtaMCContaDifusa.Connection.Close()
        Me.dtaMCCondIniciales.Connection.Close()
        Me.dtaMCDepuracion.Connection.Close()
        Me.dtaMCDatosGeneralesContaminantes.Connection.Close()
        Me.dtaMC_DatosGenerales.Connection.Close()
        Me.dtaMCCtte1Orden.Connection.Close()
        Me.dtaMCCargaDifusa.Connection.Close()
        Me.dtaDGEmbalses.Connection.Close()

        Me.dtaGisCapas.Connection.Close()
        Me.dtaGis2Simges.Connection.Close()
        Me.dtaElementosTipos.Connection.Close()
        Me.dtaGisFuncionesCapa.Connection.Close()

        Me.dtaTauxArchivos.Connection.Close()
        Me.dtaInfoAnex.Connection.Close()
        Me.dtaArchivosSimulacion.Connection.Close()
        Me.dtaMCArchivosSimulacion.Connection.Close()


        Me.dtaVersion.Connection.Close()


        'Tablas de Aportaciones y Evaporaciones Mensuales Medias.
        Me.dtaApoHisto.Connection.Close()
        Me.dtaApoHistoPivot.Connection.Close()
        Me.dtaApoMediaPivot.Connection.Close()
        Me.dtaRKEstadisticas.Connection.Close()
        Me.dtaRKIsoP.Connection.Close()

        'Tablas de resulatdos de calidad de agua embalsada.
        Me.dtaMCTX_DatosGenerales.Connection.Close()
        Me.dtaMCTX_Concentraciones.Connection.Close()
        Me.dtaMCTX_SolidosSusp.Connection.Close()
        Me.dtaMCTX_Toxicos.Connection.Close()

        'Tablas de Gestión de GIS.
        Me.dtaGis_Elementos.Connection.Close()
        Me.dtaGis_Puntos.Connection.Close()
        Me.dtaGisCoordenadas.Connection.Close()

        'Tablas de Gestión de EVALHID
        Me.dtaEHDCuenca.Connection.Close()
        Me.dtaEHDModelos.Connection.Close()
        Me.dtaEHDParametros.Connection.Close()
        Me.dtaEHDVarEstado.Connection.Close()
        Me.dtaEHDValores0.Connection.Close()
        Me.dtaEHDArchivos.Connection.Close()
        Me.dtaEHDUnidades.Connection.Close()

        ' Closing the playback connection leaves dtPlayDatos and any rows in it untouched; only
        ' the link to the database is released.
        Me.taPlayDatos.Connection.Close()

    End Sub
#End Region


End Class
