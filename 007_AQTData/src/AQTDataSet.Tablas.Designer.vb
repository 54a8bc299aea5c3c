Option Strict Off
Option Explicit On

'Piezas del DataSet tipado AQTDataSet que no estaban: InitClass, las propiedades de las tablas,
'los delegados de los eventos de fila y las DataTable (y el resto de las cuatro que estaban a medias).

Partial Public Class AQTDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TAuxEscElem() As TAuxEscElemDataTable
        Get
            Return Me.tableTAuxEscElem
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TAuxGeomEmb() As TAuxGeomEmbDataTable
        Get
            Return Me.tableTAuxGeomEmb
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TAuxIAEmbalses() As TAuxIAEmbalsesDataTable
        Get
            Return Me.tableTAuxIAEmbalses
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TAuxIAVolCoef() As TAuxIAVolCoefDataTable
        Get
            Return Me.tableTAuxIAVolCoef
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TAuxMensualHistor() As TAuxMensualHistorDataTable
        Get
            Return Me.tableTAuxMensualHistor
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TAuxMensualMedio() As TAuxMensualMedioDataTable
        Get
            Return Me.tableTAuxMensualMedio
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TauxModelosTipos() As TauxModelosTiposDataTable
        Get
            Return Me.tableTauxModelosTipos
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TAuxParCont() As TAuxParContDataTable
        Get
            Return Me.tableTAuxParCont
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TAuxTipoDato() As TAuxTipoDatoDataTable
        Get
            Return Me.tableTAuxTipoDato
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TomaDemanda() As TomaDemandaDataTable
        Get
            Return Me.tableTomaDemanda
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Embalses() As EmbalsesDataTable
        Get
            Return Me.tableEmbalses
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Acuiferos() As AcuiferosDataTable
        Get
            Return Me.tableAcuiferos
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Conducciones() As ConduccionesDataTable
        Get
            Return Me.tableConducciones
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AportacionArchivo() As AportacionArchivoDataTable
        Get
            Return Me.tableAportacionArchivo
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AcuifAutovalores() As AcuifAutovaloresDataTable
        Get
            Return Me.tableAcuifAutovalores
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AcuifEstadoInicial() As AcuifEstadoInicialDataTable
        Get
            Return Me.tableAcuifEstadoInicial
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_ctmt1orden() As MC_ctmt1ordenDataTable
        Get
            Return Me.tableMC_ctmt1orden
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_curvasModulacion() As MC_curvasModulacionDataTable
        Get
            Return Me.tableMC_curvasModulacion
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_DatosGenerales() As MC_DatosGeneralesDataTable
        Get
            Return Me.tableMC_DatosGenerales
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_Depuracion() As MC_DepuracionDataTable
        Get
            Return Me.tableMC_Depuracion
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_DGConducciones() As MC_DGConduccionesDataTable
        Get
            Return Me.tableMC_DGConducciones
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_DGEmbalses() As MC_DGEmbalsesDataTable
        Get
            Return Me.tableMC_DGEmbalses
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_OxigenoDisuelto() As MC_OxigenoDisueltoDataTable
        Get
            Return Me.tableMC_OxigenoDisuelto
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_TAuxCargaContDifusa() As MC_TAuxCargaContDifusaDataTable
        Get
            Return Me.tableMC_TAuxCargaContDifusa
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_TAuxTablas() As MC_TAuxTablasDataTable
        Get
            Return Me.tableMC_TAuxTablas
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_Temperatura() As MC_TemperaturaDataTable
        Get
            Return Me.tableMC_Temperatura
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MCDatosGeneralesContaminantes() As MCDatosGeneralesContaminantesDataTable
        Get
            Return Me.tableMCDatosGeneralesContaminantes
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_ContaminantesArbitrarios() As MC_ContaminantesArbitrariosDataTable
        Get
            Return Me.tableMC_ContaminantesArbitrarios
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ElementosTipos() As ElementosTiposDataTable
        Get
            Return Me.tableElementosTipos
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_ContaminacionDifusa() As MC_ContaminacionDifusaDataTable
        Get
            Return Me.tableMC_ContaminacionDifusa
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AcuifAEPozos() As AcuifAEPozosDataTable
        Get
            Return Me.tableAcuifAEPozos
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_CondInicial() As MC_CondInicialDataTable
        Get
            Return Me.tableMC_CondInicial
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AcuifMatrizdePaso() As AcuifMatrizdePasoDataTable
        Get
            Return Me.tableAcuifMatrizdePaso
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TAuxAccElem() As TAuxAccElemDataTable
        Get
            Return Me.tableTAuxAccElem
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_TAuxArchivos() As MC_TAuxArchivosDataTable
        Get
            Return Me.tableMC_TAuxArchivos
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_alarmas() As MC_alarmasDataTable
        Get
            Return Me.tableMC_alarmas
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_TAuxUmbralAlarma() As MC_TAuxUmbralAlarmaDataTable
        Get
            Return Me.tableMC_TAuxUmbralAlarma
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResulAnual() As ResulAnualDataTable
        Get
            Return Me.tableResulAnual
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResulMensualHistor() As ResulMensualHistorDataTable
        Get
            Return Me.tableResulMensualHistor
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResulMensualMedio() As ResulMensualMedioDataTable
        Get
            Return Me.tableResulMensualMedio
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ArchivosSimulacion() As ArchivosSimulacionDataTable
        Get
            Return Me.tableArchivosSimulacion
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MC_ArchivosSimulacion() As MC_ArchivosSimulacionDataTable
        Get
            Return Me.tableMC_ArchivosSimulacion
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Escenario() As EscenarioDataTable
        Get
            Return Me.tableEscenario
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Version() As VersionDataTable
        Get
            Return Me.tableVersion
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TAuxInfoAnex() As TAuxInfoAnexDataTable
        Get
            Return Me.tableTAuxInfoAnex
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AportacionHistorica() As AportacionHistoricaDataTable
        Get
            Return Me.tableAportacionHistorica
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AportacionMedia() As AportacionMediaDataTable
        Get
            Return Me.tableAportacionMedia
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ResulGarantias() As ResulGarantiasDataTable
        Get
            Return Me.tableResulGarantias
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RK_Estadisticas() As RK_EstadisticasDataTable
        Get
            Return Me.tableRK_Estadisticas
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RK_Isop() As RK_IsopDataTable
        Get
            Return Me.tableRK_Isop
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MCTX_Concentraciones() As MCTX_ConcentracionesDataTable
        Get
            Return Me.tableMCTX_Concentraciones
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MCTX_DatosGenerales() As MCTX_DatosGeneralesDataTable
        Get
            Return Me.tableMCTX_DatosGenerales
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MCTX_SolidosSusp() As MCTX_SolidosSuspDataTable
        Get
            Return Me.tableMCTX_SolidosSusp
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MCTX_Toxicos() As MCTX_ToxicosDataTable
        Get
            Return Me.tableMCTX_Toxicos
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GIS_Elementos() As GIS_ElementosDataTable
        Get
            Return Me.tableGIS_Elementos
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GIS_Puntos() As GIS_PuntosDataTable
        Get
            Return Me.tableGIS_Puntos
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GISCoordenadas() As GISCoordenadasDataTable
        Get
            Return Me.tableGISCoordenadas
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GistoSimGes() As GistoSimGesDataTable
        Get
            Return Me.tableGistoSimGes
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GisCapas() As GisCapasDataTable
        Get
            Return Me.tableGisCapas
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TAuxFuncionesCapa() As TAuxFuncionesCapaDataTable
        Get
            Return Me.tableTAuxFuncionesCapa
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PlayDatos() As PlayDatosDataTable
        Get
            Return Me.tablePlayDatos
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "AQTDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/AQTDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAportacion = New AportacionDataTable()
        MyBase.Tables.Add(Me.tableAportacion)
        Me.tableBombeosAdic = New BombeosAdicDataTable()
        MyBase.Tables.Add(Me.tableBombeosAdic)
        Me.tableCentralHidro = New CentralHidroDataTable()
        MyBase.Tables.Add(Me.tableCentralHidro)
        Me.tableDemandaCons = New DemandaConsDataTable()
        MyBase.Tables.Add(Me.tableDemandaCons)
        Me.tableElemRetorno = New ElemRetornoDataTable()
        MyBase.Tables.Add(Me.tableElemRetorno)
        Me.tableIndicAlarma = New IndicAlarmaDataTable()
        MyBase.Tables.Add(Me.tableIndicAlarma)
        Me.tableModelos = New ModelosDataTable()
        MyBase.Tables.Add(Me.tableModelos)
        Me.tableRecargaArtif = New RecargaArtifDataTable()
        MyBase.Tables.Add(Me.tableRecargaArtif)
        Me.tableTauxArchivos = New TauxArchivosDataTable()
        MyBase.Tables.Add(Me.tableTauxArchivos)
        Me.tableTAuxCondiHidra = New TAuxCondiHidraDataTable()
        MyBase.Tables.Add(Me.tableTAuxCondiHidra)
        Me.tableTAuxElemTipo = New TAuxElemTipoDataTable()
        MyBase.Tables.Add(Me.tableTAuxElemTipo)
        Me.tableTAuxEscElem = New TAuxEscElemDataTable()
        MyBase.Tables.Add(Me.tableTAuxEscElem)
        Me.tableTAuxGeomEmb = New TAuxGeomEmbDataTable()
        MyBase.Tables.Add(Me.tableTAuxGeomEmb)
        Me.tableTAuxIAEmbalses = New TAuxIAEmbalsesDataTable()
        MyBase.Tables.Add(Me.tableTAuxIAEmbalses)
        Me.tableTAuxIAVolCoef = New TAuxIAVolCoefDataTable()
        MyBase.Tables.Add(Me.tableTAuxIAVolCoef)
        Me.tableTAuxMensualHistor = New TAuxMensualHistorDataTable()
        MyBase.Tables.Add(Me.tableTAuxMensualHistor)
        Me.tableTAuxMensualMedio = New TAuxMensualMedioDataTable()
        MyBase.Tables.Add(Me.tableTAuxMensualMedio)
        Me.tableTauxModelosTipos = New TauxModelosTiposDataTable()
        MyBase.Tables.Add(Me.tableTauxModelosTipos)
        Me.tableTAuxParCont = New TAuxParContDataTable()
        MyBase.Tables.Add(Me.tableTAuxParCont)
        Me.tableTAuxTipoDato = New TAuxTipoDatoDataTable()
        MyBase.Tables.Add(Me.tableTAuxTipoDato)
        Me.tableTomaDemanda = New TomaDemandaDataTable()
        MyBase.Tables.Add(Me.tableTomaDemanda)
        Me.tableEmbalses = New EmbalsesDataTable()
        MyBase.Tables.Add(Me.tableEmbalses)
        Me.tableAcuiferos = New AcuiferosDataTable()
        MyBase.Tables.Add(Me.tableAcuiferos)
        Me.tableConducciones = New ConduccionesDataTable()
        MyBase.Tables.Add(Me.tableConducciones)
        Me.tableAportacionArchivo = New AportacionArchivoDataTable()
        MyBase.Tables.Add(Me.tableAportacionArchivo)
        Me.tableAcuifAutovalores = New AcuifAutovaloresDataTable()
        MyBase.Tables.Add(Me.tableAcuifAutovalores)
        Me.tableAcuifEstadoInicial = New AcuifEstadoInicialDataTable()
        MyBase.Tables.Add(Me.tableAcuifEstadoInicial)
        Me.tableMC_ctmt1orden = New MC_ctmt1ordenDataTable()
        MyBase.Tables.Add(Me.tableMC_ctmt1orden)
        Me.tableMC_curvasModulacion = New MC_curvasModulacionDataTable()
        MyBase.Tables.Add(Me.tableMC_curvasModulacion)
        Me.tableMC_DatosGenerales = New MC_DatosGeneralesDataTable()
        MyBase.Tables.Add(Me.tableMC_DatosGenerales)
        Me.tableMC_Depuracion = New MC_DepuracionDataTable()
        MyBase.Tables.Add(Me.tableMC_Depuracion)
        Me.tableMC_DGConducciones = New MC_DGConduccionesDataTable()
        MyBase.Tables.Add(Me.tableMC_DGConducciones)
        Me.tableMC_DGEmbalses = New MC_DGEmbalsesDataTable()
        MyBase.Tables.Add(Me.tableMC_DGEmbalses)
        Me.tableMC_OxigenoDisuelto = New MC_OxigenoDisueltoDataTable()
        MyBase.Tables.Add(Me.tableMC_OxigenoDisuelto)
        Me.tableMC_TAuxCargaContDifusa = New MC_TAuxCargaContDifusaDataTable()
        MyBase.Tables.Add(Me.tableMC_TAuxCargaContDifusa)
        Me.tableMC_TAuxTablas = New MC_TAuxTablasDataTable()
        MyBase.Tables.Add(Me.tableMC_TAuxTablas)
        Me.tableMC_Temperatura = New MC_TemperaturaDataTable()
        MyBase.Tables.Add(Me.tableMC_Temperatura)
        Me.tableMCDatosGeneralesContaminantes = New MCDatosGeneralesContaminantesDataTable()
        MyBase.Tables.Add(Me.tableMCDatosGeneralesContaminantes)
        Me.tableMC_ContaminantesArbitrarios = New MC_ContaminantesArbitrariosDataTable()
        MyBase.Tables.Add(Me.tableMC_ContaminantesArbitrarios)
        Me.tableElementosTipos = New ElementosTiposDataTable()
        MyBase.Tables.Add(Me.tableElementosTipos)
        Me.tableMC_ContaminacionDifusa = New MC_ContaminacionDifusaDataTable()
        MyBase.Tables.Add(Me.tableMC_ContaminacionDifusa)
        Me.tableAcuifAEPozos = New AcuifAEPozosDataTable()
        MyBase.Tables.Add(Me.tableAcuifAEPozos)
        Me.tableMC_CondInicial = New MC_CondInicialDataTable()
        MyBase.Tables.Add(Me.tableMC_CondInicial)
        Me.tableAcuifMatrizdePaso = New AcuifMatrizdePasoDataTable()
        MyBase.Tables.Add(Me.tableAcuifMatrizdePaso)
        Me.tableTAuxAccElem = New TAuxAccElemDataTable()
        MyBase.Tables.Add(Me.tableTAuxAccElem)
        Me.tableMC_TAuxArchivos = New MC_TAuxArchivosDataTable()
        MyBase.Tables.Add(Me.tableMC_TAuxArchivos)
        Me.tableMC_alarmas = New MC_alarmasDataTable()
        MyBase.Tables.Add(Me.tableMC_alarmas)
        Me.tableMC_TAuxUmbralAlarma = New MC_TAuxUmbralAlarmaDataTable()
        MyBase.Tables.Add(Me.tableMC_TAuxUmbralAlarma)
        Me.tableResulAnual = New ResulAnualDataTable()
        MyBase.Tables.Add(Me.tableResulAnual)
        Me.tableResulMensualHistor = New ResulMensualHistorDataTable()
        MyBase.Tables.Add(Me.tableResulMensualHistor)
        Me.tableResulMensualMedio = New ResulMensualMedioDataTable()
        MyBase.Tables.Add(Me.tableResulMensualMedio)
        Me.tableArchivosSimulacion = New ArchivosSimulacionDataTable()
        MyBase.Tables.Add(Me.tableArchivosSimulacion)
        Me.tableMC_ArchivosSimulacion = New MC_ArchivosSimulacionDataTable()
        MyBase.Tables.Add(Me.tableMC_ArchivosSimulacion)
        Me.tableEscenario = New EscenarioDataTable()
        MyBase.Tables.Add(Me.tableEscenario)
        Me.tableVersion = New VersionDataTable()
        MyBase.Tables.Add(Me.tableVersion)
        Me.tableTAuxInfoAnex = New TAuxInfoAnexDataTable()
        MyBase.Tables.Add(Me.tableTAuxInfoAnex)
        Me.tableAportacionHistorica = New AportacionHistoricaDataTable()
        MyBase.Tables.Add(Me.tableAportacionHistorica)
        Me.tableAportacionMedia = New AportacionMediaDataTable()
        MyBase.Tables.Add(Me.tableAportacionMedia)
        Me.tableResulGarantias = New ResulGarantiasDataTable()
        MyBase.Tables.Add(Me.tableResulGarantias)
        Me.tableRK_Estadisticas = New RK_EstadisticasDataTable()
        MyBase.Tables.Add(Me.tableRK_Estadisticas)
        Me.tableRK_Isop = New RK_IsopDataTable()
        MyBase.Tables.Add(Me.tableRK_Isop)
        Me.tableMCTX_Concentraciones = New MCTX_ConcentracionesDataTable()
        MyBase.Tables.Add(Me.tableMCTX_Concentraciones)
        Me.tableMCTX_DatosGenerales = New MCTX_DatosGeneralesDataTable()
        MyBase.Tables.Add(Me.tableMCTX_DatosGenerales)
        Me.tableMCTX_SolidosSusp = New MCTX_SolidosSuspDataTable()
        MyBase.Tables.Add(Me.tableMCTX_SolidosSusp)
        Me.tableMCTX_Toxicos = New MCTX_ToxicosDataTable()
        MyBase.Tables.Add(Me.tableMCTX_Toxicos)
        Me.tableGIS_Elementos = New GIS_ElementosDataTable()
        MyBase.Tables.Add(Me.tableGIS_Elementos)
        Me.tableGIS_Puntos = New GIS_PuntosDataTable()
        MyBase.Tables.Add(Me.tableGIS_Puntos)
        Me.tableGISCoordenadas = New GISCoordenadasDataTable()
        MyBase.Tables.Add(Me.tableGISCoordenadas)
        Me.tableGistoSimGes = New GistoSimGesDataTable()
        MyBase.Tables.Add(Me.tableGistoSimGes)
        Me.tableGisCapas = New GisCapasDataTable()
        MyBase.Tables.Add(Me.tableGisCapas)
        Me.tableTAuxFuncionesCapa = New TAuxFuncionesCapaDataTable()
        MyBase.Tables.Add(Me.tableTAuxFuncionesCapa)
        Me.tablePlayDatos = New PlayDatosDataTable()
        MyBase.Tables.Add(Me.tablePlayDatos)
        Me.tableDatosCalidad = New DatosCalidadDataTable()
        MyBase.Tables.Add(Me.tableDatosCalidad)
        Me.tableMC_Curvas = New MC_CurvasDataTable()
        MyBase.Tables.Add(Me.tableMC_Curvas)
        Me.tableTiposAE = New TiposAEDataTable()
        MyBase.Tables.Add(Me.tableTiposAE)
        Me.tableSimRiskVolIniEmbalses = New SimRiskVolIniEmbalsesDataTable()
        MyBase.Tables.Add(Me.tableSimRiskVolIniEmbalses)
        Me.tableSimRiskAporPrevias = New SimRiskAporPreviasDataTable()
        MyBase.Tables.Add(Me.tableSimRiskAporPrevias)
    End Sub
    
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As AQTDataSet = New AQTDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Return AQTDataSet.AnadirEsquema(xs, ds, type)
    End Function
    
    '''<summary>
    '''Lo que GetTypedTableSchema hace en cada tabla, escrito una sola vez.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Shared Function DameEsquemaTabla(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet, ByVal tableTypeName As String) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim ds As AQTDataSet = New AQTDataSet()
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = "http://www.w3.org/2001/XMLSchema"
        any1.MinOccurs = New Decimal(0)
        any1.MaxOccurs = Decimal.MaxValue
        any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
        sequence.Items.Add(any1)
        Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
        any2.MinOccurs = New Decimal(1)
        any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
        sequence.Items.Add(any2)
        Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
        attribute1.Name = "namespace"
        attribute1.FixedValue = ds.Namespace
        type.Attributes.Add(attribute1)
        Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
        attribute2.Name = "tableTypeName"
        attribute2.FixedValue = tableTypeName
        type.Attributes.Add(attribute2)
        type.Particle = sequence
        Return AQTDataSet.AnadirEsquema(xs, ds, type)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Shared Function AnadirEsquema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet, ByVal ds As AQTDataSet, ByVal type As Global.System.Xml.Schema.XmlSchemaComplexType) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub AportacionRowChangeEventHandler(ByVal sender As Object, ByVal e As AportacionRowChangeEvent)
    
    Public Delegate Sub BombeosAdicRowChangeEventHandler(ByVal sender As Object, ByVal e As BombeosAdicRowChangeEvent)
    
    Public Delegate Sub CentralHidroRowChangeEventHandler(ByVal sender As Object, ByVal e As CentralHidroRowChangeEvent)
    
    Public Delegate Sub DemandaConsRowChangeEventHandler(ByVal sender As Object, ByVal e As DemandaConsRowChangeEvent)
    
    Public Delegate Sub ElemRetornoRowChangeEventHandler(ByVal sender As Object, ByVal e As ElemRetornoRowChangeEvent)
    
    Public Delegate Sub IndicAlarmaRowChangeEventHandler(ByVal sender As Object, ByVal e As IndicAlarmaRowChangeEvent)
    
    Public Delegate Sub ModelosRowChangeEventHandler(ByVal sender As Object, ByVal e As ModelosRowChangeEvent)
    
    Public Delegate Sub RecargaArtifRowChangeEventHandler(ByVal sender As Object, ByVal e As RecargaArtifRowChangeEvent)
    
    Public Delegate Sub TauxArchivosRowChangeEventHandler(ByVal sender As Object, ByVal e As TauxArchivosRowChangeEvent)
    
    Public Delegate Sub TAuxCondiHidraRowChangeEventHandler(ByVal sender As Object, ByVal e As TAuxCondiHidraRowChangeEvent)
    
    Public Delegate Sub TAuxElemTipoRowChangeEventHandler(ByVal sender As Object, ByVal e As TAuxElemTipoRowChangeEvent)
    
    Public Delegate Sub TAuxEscElemRowChangeEventHandler(ByVal sender As Object, ByVal e As TAuxEscElemRowChangeEvent)
    
    Public Delegate Sub TAuxGeomEmbRowChangeEventHandler(ByVal sender As Object, ByVal e As TAuxGeomEmbRowChangeEvent)
    
    Public Delegate Sub TAuxIAEmbalsesRowChangeEventHandler(ByVal sender As Object, ByVal e As TAuxIAEmbalsesRowChangeEvent)
    
    Public Delegate Sub TAuxIAVolCoefRowChangeEventHandler(ByVal sender As Object, ByVal e As TAuxIAVolCoefRowChangeEvent)
    
    Public Delegate Sub TAuxMensualHistorRowChangeEventHandler(ByVal sender As Object, ByVal e As TAuxMensualHistorRowChangeEvent)
    
    Public Delegate Sub TAuxMensualMedioRowChangeEventHandler(ByVal sender As Object, ByVal e As TAuxMensualMedioRowChangeEvent)
    
    Public Delegate Sub TauxModelosTiposRowChangeEventHandler(ByVal sender As Object, ByVal e As TauxModelosTiposRowChangeEvent)
    
    Public Delegate Sub TAuxParContRowChangeEventHandler(ByVal sender As Object, ByVal e As TAuxParContRowChangeEvent)
    
    Public Delegate Sub TAuxTipoDatoRowChangeEventHandler(ByVal sender As Object, ByVal e As TAuxTipoDatoRowChangeEvent)
    
    Public Delegate Sub TomaDemandaRowChangeEventHandler(ByVal sender As Object, ByVal e As TomaDemandaRowChangeEvent)
    
    Public Delegate Sub EmbalsesRowChangeEventHandler(ByVal sender As Object, ByVal e As EmbalsesRowChangeEvent)
    
    Public Delegate Sub AcuiferosRowChangeEventHandler(ByVal sender As Object, ByVal e As AcuiferosRowChangeEvent)
    
    Public Delegate Sub ConduccionesRowChangeEventHandler(ByVal sender As Object, ByVal e As ConduccionesRowChangeEvent)
    
    Public Delegate Sub AportacionArchivoRowChangeEventHandler(ByVal sender As Object, ByVal e As AportacionArchivoRowChangeEvent)
    
    Public Delegate Sub AcuifAutovaloresRowChangeEventHandler(ByVal sender As Object, ByVal e As AcuifAutovaloresRowChangeEvent)
    
    Public Delegate Sub AcuifEstadoInicialRowChangeEventHandler(ByVal sender As Object, ByVal e As AcuifEstadoInicialRowChangeEvent)
    
    Public Delegate Sub MC_ctmt1ordenRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_ctmt1ordenRowChangeEvent)
    
    Public Delegate Sub MC_curvasModulacionRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_curvasModulacionRowChangeEvent)
    
    Public Delegate Sub MC_DatosGeneralesRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_DatosGeneralesRowChangeEvent)
    
    Public Delegate Sub MC_DepuracionRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_DepuracionRowChangeEvent)
    
    Public Delegate Sub MC_DGConduccionesRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_DGConduccionesRowChangeEvent)
    
    Public Delegate Sub MC_DGEmbalsesRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_DGEmbalsesRowChangeEvent)
    
    Public Delegate Sub MC_OxigenoDisueltoRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_OxigenoDisueltoRowChangeEvent)
    
    Public Delegate Sub MC_TAuxCargaContDifusaRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_TAuxCargaContDifusaRowChangeEvent)
    
    Public Delegate Sub MC_TAuxTablasRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_TAuxTablasRowChangeEvent)
    
    Public Delegate Sub MC_TemperaturaRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_TemperaturaRowChangeEvent)
    
    Public Delegate Sub MCDatosGeneralesContaminantesRowChangeEventHandler(ByVal sender As Object, ByVal e As MCDatosGeneralesContaminantesRowChangeEvent)
    
    Public Delegate Sub MC_ContaminantesArbitrariosRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_ContaminantesArbitrariosRowChangeEvent)
    
    Public Delegate Sub ElementosTiposRowChangeEventHandler(ByVal sender As Object, ByVal e As ElementosTiposRowChangeEvent)
    
    Public Delegate Sub MC_ContaminacionDifusaRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_ContaminacionDifusaRowChangeEvent)
    
    Public Delegate Sub AcuifAEPozosRowChangeEventHandler(ByVal sender As Object, ByVal e As AcuifAEPozosRowChangeEvent)
    
    Public Delegate Sub MC_CondInicialRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_CondInicialRowChangeEvent)
    
    Public Delegate Sub AcuifMatrizdePasoRowChangeEventHandler(ByVal sender As Object, ByVal e As AcuifMatrizdePasoRowChangeEvent)
    
    Public Delegate Sub TAuxAccElemRowChangeEventHandler(ByVal sender As Object, ByVal e As TAuxAccElemRowChangeEvent)
    
    Public Delegate Sub MC_TAuxArchivosRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_TAuxArchivosRowChangeEvent)
    
    Public Delegate Sub MC_alarmasRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_alarmasRowChangeEvent)
    
    Public Delegate Sub MC_TAuxUmbralAlarmaRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_TAuxUmbralAlarmaRowChangeEvent)
    
    Public Delegate Sub ResulAnualRowChangeEventHandler(ByVal sender As Object, ByVal e As ResulAnualRowChangeEvent)
    
    Public Delegate Sub ResulMensualHistorRowChangeEventHandler(ByVal sender As Object, ByVal e As ResulMensualHistorRowChangeEvent)
    
    Public Delegate Sub ResulMensualMedioRowChangeEventHandler(ByVal sender As Object, ByVal e As ResulMensualMedioRowChangeEvent)
    
    Public Delegate Sub ArchivosSimulacionRowChangeEventHandler(ByVal sender As Object, ByVal e As ArchivosSimulacionRowChangeEvent)
    
    Public Delegate Sub MC_ArchivosSimulacionRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_ArchivosSimulacionRowChangeEvent)
    
    Public Delegate Sub EscenarioRowChangeEventHandler(ByVal sender As Object, ByVal e As EscenarioRowChangeEvent)
    
    Public Delegate Sub VersionRowChangeEventHandler(ByVal sender As Object, ByVal e As VersionRowChangeEvent)
    
    Public Delegate Sub TAuxInfoAnexRowChangeEventHandler(ByVal sender As Object, ByVal e As TAuxInfoAnexRowChangeEvent)
    
    Public Delegate Sub AportacionHistoricaRowChangeEventHandler(ByVal sender As Object, ByVal e As AportacionHistoricaRowChangeEvent)
    
    Public Delegate Sub AportacionMediaRowChangeEventHandler(ByVal sender As Object, ByVal e As AportacionMediaRowChangeEvent)
    
    Public Delegate Sub ResulGarantiasRowChangeEventHandler(ByVal sender As Object, ByVal e As ResulGarantiasRowChangeEvent)
    
    Public Delegate Sub RK_EstadisticasRowChangeEventHandler(ByVal sender As Object, ByVal e As RK_EstadisticasRowChangeEvent)
    
    Public Delegate Sub RK_IsopRowChangeEventHandler(ByVal sender As Object, ByVal e As RK_IsopRowChangeEvent)
    
    Public Delegate Sub MCTX_ConcentracionesRowChangeEventHandler(ByVal sender As Object, ByVal e As MCTX_ConcentracionesRowChangeEvent)
    
    Public Delegate Sub MCTX_DatosGeneralesRowChangeEventHandler(ByVal sender As Object, ByVal e As MCTX_DatosGeneralesRowChangeEvent)
    
    Public Delegate Sub MCTX_SolidosSuspRowChangeEventHandler(ByVal sender As Object, ByVal e As MCTX_SolidosSuspRowChangeEvent)
    
    Public Delegate Sub MCTX_ToxicosRowChangeEventHandler(ByVal sender As Object, ByVal e As MCTX_ToxicosRowChangeEvent)
    
    Public Delegate Sub GIS_ElementosRowChangeEventHandler(ByVal sender As Object, ByVal e As GIS_ElementosRowChangeEvent)
    
    Public Delegate Sub GIS_PuntosRowChangeEventHandler(ByVal sender As Object, ByVal e As GIS_PuntosRowChangeEvent)
    
    Public Delegate Sub GISCoordenadasRowChangeEventHandler(ByVal sender As Object, ByVal e As GISCoordenadasRowChangeEvent)
    
    Public Delegate Sub GistoSimGesRowChangeEventHandler(ByVal sender As Object, ByVal e As GistoSimGesRowChangeEvent)
    
    Public Delegate Sub GisCapasRowChangeEventHandler(ByVal sender As Object, ByVal e As GisCapasRowChangeEvent)
    
    Public Delegate Sub TAuxFuncionesCapaRowChangeEventHandler(ByVal sender As Object, ByVal e As TAuxFuncionesCapaRowChangeEvent)
    
    Public Delegate Sub PlayDatosRowChangeEventHandler(ByVal sender As Object, ByVal e As PlayDatosRowChangeEvent)
    
    Public Delegate Sub DatosCalidadRowChangeEventHandler(ByVal sender As Object, ByVal e As DatosCalidadRowChangeEvent)
    
    Public Delegate Sub MC_CurvasRowChangeEventHandler(ByVal sender As Object, ByVal e As MC_CurvasRowChangeEvent)
    
    Public Delegate Sub TiposAERowChangeEventHandler(ByVal sender As Object, ByVal e As TiposAERowChangeEvent)
    
    Public Delegate Sub SimRiskVolIniEmbalsesRowChangeEventHandler(ByVal sender As Object, ByVal e As SimRiskVolIniEmbalsesRowChangeEvent)
    
    Public Delegate Sub SimRiskAporPreviasRowChangeEventHandler(ByVal sender As Object, ByVal e As SimRiskAporPreviasRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AportacionDataTable
        Inherits Global.System.Data.TypedTableBase(Of AportacionRow)
        
        Private columnFuenteDatos As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnFuenteDatosCalidad As Global.System.Data.DataColumn
        
        Private columnFuenteDatosCalidadToxicos As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Aportacion"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property FuenteDatosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuenteDatos
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property FuenteDatosCalidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuenteDatosCalidad
            End Get
        End Property
        
        Public ReadOnly Property FuenteDatosCalidadToxicosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuenteDatosCalidadToxicos
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As AportacionRow
            Get
                Return CType(Me.Rows(index),AportacionRow)
            End Get
        End Property
        
        Public Event AportacionRowChanging As AportacionRowChangeEventHandler
        
        Public Event AportacionRowChanged As AportacionRowChangeEventHandler
        
        Public Event AportacionRowDeleting As AportacionRowChangeEventHandler
        
        Public Event AportacionRowDeleted As AportacionRowChangeEventHandler
        
        Public Function FindByCodElementoCodEscenario(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As AportacionRow
            Return CType(Me.Rows.Find(New Object() {CodElemento, CodEscenario}),AportacionRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AportacionDataTable = CType(MyBase.Clone,AportacionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AportacionDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnFuenteDatos = MyBase.Columns("FuenteDatos")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnFuenteDatosCalidad = MyBase.Columns("FuenteDatosCalidad")
            Me.columnFuenteDatosCalidadToxicos = MyBase.Columns("FuenteDatosCalidadToxicos")
        End Sub
        
        Private Sub InitClass()
            Me.columnFuenteDatos = New Global.System.Data.DataColumn("FuenteDatos", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuenteDatos)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnFuenteDatosCalidad = New Global.System.Data.DataColumn("FuenteDatosCalidad", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuenteDatosCalidad)
            Me.columnFuenteDatosCalidadToxicos = New Global.System.Data.DataColumn("FuenteDatosCalidadToxicos", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuenteDatosCalidadToxicos)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodElemento, Me.columnCodEscenario}, true))
            Me.columnCodElemento.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewAportacionRow() As AportacionRow
            Return CType(Me.NewRow,AportacionRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AportacionRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AportacionRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AportacionRowChangedEvent) Is Nothing) Then
                RaiseEvent AportacionRowChanged(Me, New AportacionRowChangeEvent(CType(e.Row,AportacionRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AportacionRowChangingEvent) Is Nothing) Then
                RaiseEvent AportacionRowChanging(Me, New AportacionRowChangeEvent(CType(e.Row,AportacionRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AportacionRowDeletedEvent) Is Nothing) Then
                RaiseEvent AportacionRowDeleted(Me, New AportacionRowChangeEvent(CType(e.Row,AportacionRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AportacionRowDeletingEvent) Is Nothing) Then
                RaiseEvent AportacionRowDeleting(Me, New AportacionRowChangeEvent(CType(e.Row,AportacionRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveAportacionRow(ByVal row As AportacionRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "AportacionDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class BombeosAdicDataTable
        Inherits Global.System.Data.TypedTableBase(Of BombeosAdicRow)
        
        Private columngtQMaxBombeo As Global.System.Data.DataColumn
        
        Private columngtValUmbPC As Global.System.Data.DataColumn
        
        Private columngtNPrioridad As Global.System.Data.DataColumn
        
        Private columngtNivelSumMax As Global.System.Data.DataColumn
        
        Private columnpCodAcuifBombeo As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnpAccElemBombeo As Global.System.Data.DataColumn
        
        Private columnpParContBombeo As Global.System.Data.DataColumn
        
        Private columnOP_NivDem As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "BombeosAdic"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property gtQMaxBombeoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtQMaxBombeo
            End Get
        End Property
        
        Public ReadOnly Property gtValUmbPCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtValUmbPC
            End Get
        End Property
        
        Public ReadOnly Property gtNPrioridadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtNPrioridad
            End Get
        End Property
        
        Public ReadOnly Property gtNivelSumMaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtNivelSumMax
            End Get
        End Property
        
        Public ReadOnly Property pCodAcuifBombeoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpCodAcuifBombeo
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property pAccElemBombeoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpAccElemBombeo
            End Get
        End Property
        
        Public ReadOnly Property pParContBombeoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpParContBombeo
            End Get
        End Property
        
        Public ReadOnly Property OP_NivDemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOP_NivDem
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As BombeosAdicRow
            Get
                Return CType(Me.Rows(index),BombeosAdicRow)
            End Get
        End Property
        
        Public Event BombeosAdicRowChanging As BombeosAdicRowChangeEventHandler
        
        Public Event BombeosAdicRowChanged As BombeosAdicRowChangeEventHandler
        
        Public Event BombeosAdicRowDeleting As BombeosAdicRowChangeEventHandler
        
        Public Event BombeosAdicRowDeleted As BombeosAdicRowChangeEventHandler
        
        Public Function FindByCodElementoCodEscenario(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As BombeosAdicRow
            Return CType(Me.Rows.Find(New Object() {CodElemento, CodEscenario}),BombeosAdicRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BombeosAdicDataTable = CType(MyBase.Clone,BombeosAdicDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BombeosAdicDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columngtQMaxBombeo = MyBase.Columns("gtQMaxBombeo")
            Me.columngtValUmbPC = MyBase.Columns("gtValUmbPC")
            Me.columngtNPrioridad = MyBase.Columns("gtNPrioridad")
            Me.columngtNivelSumMax = MyBase.Columns("gtNivelSumMax")
            Me.columnpCodAcuifBombeo = MyBase.Columns("pCodAcuifBombeo")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnpAccElemBombeo = MyBase.Columns("pAccElemBombeo")
            Me.columnpParContBombeo = MyBase.Columns("pParContBombeo")
            Me.columnOP_NivDem = MyBase.Columns("OP_NivDem")
        End Sub
        
        Private Sub InitClass()
            Me.columngtQMaxBombeo = New Global.System.Data.DataColumn("gtQMaxBombeo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtQMaxBombeo)
            Me.columngtValUmbPC = New Global.System.Data.DataColumn("gtValUmbPC", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtValUmbPC)
            Me.columngtNPrioridad = New Global.System.Data.DataColumn("gtNPrioridad", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtNPrioridad)
            Me.columngtNivelSumMax = New Global.System.Data.DataColumn("gtNivelSumMax", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtNivelSumMax)
            Me.columnpCodAcuifBombeo = New Global.System.Data.DataColumn("pCodAcuifBombeo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpCodAcuifBombeo)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnpAccElemBombeo = New Global.System.Data.DataColumn("pAccElemBombeo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpAccElemBombeo)
            Me.columnpParContBombeo = New Global.System.Data.DataColumn("pParContBombeo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpParContBombeo)
            Me.columnOP_NivDem = New Global.System.Data.DataColumn("OP_NivDem", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOP_NivDem)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodElemento, Me.columnCodEscenario}, true))
            Me.columnCodElemento.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewBombeosAdicRow() As BombeosAdicRow
            Return CType(Me.NewRow,BombeosAdicRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BombeosAdicRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BombeosAdicRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BombeosAdicRowChangedEvent) Is Nothing) Then
                RaiseEvent BombeosAdicRowChanged(Me, New BombeosAdicRowChangeEvent(CType(e.Row,BombeosAdicRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BombeosAdicRowChangingEvent) Is Nothing) Then
                RaiseEvent BombeosAdicRowChanging(Me, New BombeosAdicRowChangeEvent(CType(e.Row,BombeosAdicRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BombeosAdicRowDeletedEvent) Is Nothing) Then
                RaiseEvent BombeosAdicRowDeleted(Me, New BombeosAdicRowChangeEvent(CType(e.Row,BombeosAdicRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BombeosAdicRowDeletingEvent) Is Nothing) Then
                RaiseEvent BombeosAdicRowDeleting(Me, New BombeosAdicRowChangeEvent(CType(e.Row,BombeosAdicRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveBombeosAdicRow(ByVal row As BombeosAdicRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "BombeosAdicDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CentralHidroDataTable
        Inherits Global.System.Data.TypedTableBase(Of CentralHidroRow)
        
        Private columnpQMax As Global.System.Data.DataColumn
        
        Private columnpQMinTurb As Global.System.Data.DataColumn
        
        Private columnpCoefEnergia As Global.System.Data.DataColumn
        
        Private columnpCMinTurb As Global.System.Data.DataColumn
        
        Private columnpCodEmbalsePie As Global.System.Data.DataColumn
        
        Private columnPSBCBC As Global.System.Data.DataColumn
        
        Private columngtNPrioridad As Global.System.Data.DataColumn
        
        Private columngtIndAlarma As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnRKCoefRestr As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "CentralHidro"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property pQMaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpQMax
            End Get
        End Property
        
        Public ReadOnly Property pQMinTurbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpQMinTurb
            End Get
        End Property
        
        Public ReadOnly Property pCoefEnergiaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpCoefEnergia
            End Get
        End Property
        
        Public ReadOnly Property pCMinTurbColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpCMinTurb
            End Get
        End Property
        
        Public ReadOnly Property pCodEmbalsePieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpCodEmbalsePie
            End Get
        End Property
        
        Public ReadOnly Property PSBCBCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPSBCBC
            End Get
        End Property
        
        Public ReadOnly Property gtNPrioridadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtNPrioridad
            End Get
        End Property
        
        Public ReadOnly Property gtIndAlarmaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtIndAlarma
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property RKCoefRestrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRKCoefRestr
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As CentralHidroRow
            Get
                Return CType(Me.Rows(index),CentralHidroRow)
            End Get
        End Property
        
        Public Event CentralHidroRowChanging As CentralHidroRowChangeEventHandler
        
        Public Event CentralHidroRowChanged As CentralHidroRowChangeEventHandler
        
        Public Event CentralHidroRowDeleting As CentralHidroRowChangeEventHandler
        
        Public Event CentralHidroRowDeleted As CentralHidroRowChangeEventHandler
        
        Public Function FindByCodElementoCodEscenario(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As CentralHidroRow
            Return CType(Me.Rows.Find(New Object() {CodElemento, CodEscenario}),CentralHidroRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CentralHidroDataTable = CType(MyBase.Clone,CentralHidroDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CentralHidroDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnpQMax = MyBase.Columns("pQMax")
            Me.columnpQMinTurb = MyBase.Columns("pQMinTurb")
            Me.columnpCoefEnergia = MyBase.Columns("pCoefEnergia")
            Me.columnpCMinTurb = MyBase.Columns("pCMinTurb")
            Me.columnpCodEmbalsePie = MyBase.Columns("pCodEmbalsePie")
            Me.columnPSBCBC = MyBase.Columns("PSBCBC")
            Me.columngtNPrioridad = MyBase.Columns("gtNPrioridad")
            Me.columngtIndAlarma = MyBase.Columns("gtIndAlarma")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnRKCoefRestr = MyBase.Columns("RKCoefRestr")
        End Sub
        
        Private Sub InitClass()
            Me.columnpQMax = New Global.System.Data.DataColumn("pQMax", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpQMax)
            Me.columnpQMinTurb = New Global.System.Data.DataColumn("pQMinTurb", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpQMinTurb)
            Me.columnpCoefEnergia = New Global.System.Data.DataColumn("pCoefEnergia", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpCoefEnergia)
            Me.columnpCMinTurb = New Global.System.Data.DataColumn("pCMinTurb", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpCMinTurb)
            Me.columnpCodEmbalsePie = New Global.System.Data.DataColumn("pCodEmbalsePie", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpCodEmbalsePie)
            Me.columnPSBCBC = New Global.System.Data.DataColumn("PSBCBC", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPSBCBC)
            Me.columngtNPrioridad = New Global.System.Data.DataColumn("gtNPrioridad", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtNPrioridad)
            Me.columngtIndAlarma = New Global.System.Data.DataColumn("gtIndAlarma", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtIndAlarma)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnRKCoefRestr = New Global.System.Data.DataColumn("RKCoefRestr", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRKCoefRestr)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodElemento, Me.columnCodEscenario}, true))
            Me.columnCodElemento.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnRKCoefRestr.DefaultValue = CType(0,Double)
        End Sub
        
        Public Function NewCentralHidroRow() As CentralHidroRow
            Return CType(Me.NewRow,CentralHidroRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CentralHidroRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CentralHidroRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CentralHidroRowChangedEvent) Is Nothing) Then
                RaiseEvent CentralHidroRowChanged(Me, New CentralHidroRowChangeEvent(CType(e.Row,CentralHidroRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CentralHidroRowChangingEvent) Is Nothing) Then
                RaiseEvent CentralHidroRowChanging(Me, New CentralHidroRowChangeEvent(CType(e.Row,CentralHidroRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CentralHidroRowDeletedEvent) Is Nothing) Then
                RaiseEvent CentralHidroRowDeleted(Me, New CentralHidroRowChangeEvent(CType(e.Row,CentralHidroRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CentralHidroRowDeletingEvent) Is Nothing) Then
                RaiseEvent CentralHidroRowDeleting(Me, New CentralHidroRowChangeEvent(CType(e.Row,CentralHidroRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveCentralHidroRow(ByVal row As CentralHidroRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "CentralHidroDataTable")
        End Function
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DemandaConsDataTable
        
        Public Sub New()
            MyBase.New
            Me.TableName = "DemandaCons"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property pAccElemBombeoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpAccElemBombeo
            End Get
        End Property
        
        Public ReadOnly Property pParContBombeoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpParContBombeo
            End Get
        End Property
        
        Public ReadOnly Property pAccElemRecargaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpAccElemRecarga
            End Get
        End Property
        
        Public ReadOnly Property aGC10AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaGC10A
            End Get
        End Property
        
        Public ReadOnly Property aGC2AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaGC2A
            End Get
        End Property
        
        Public ReadOnly Property aGC1AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaGC1A
            End Get
        End Property
        
        Public ReadOnly Property aGFAFAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaGFAFA
            End Get
        End Property
        
        Public ReadOnly Property aGFAFMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaGFAFM
            End Get
        End Property
        
        Public ReadOnly Property aGFMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaGFM
            End Get
        End Property
        
        Public ReadOnly Property gtQMaxBombeoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtQMaxBombeo
            End Get
        End Property
        
        Public ReadOnly Property gtCodDTMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtCodDTM
            End Get
        End Property
        
        Public ReadOnly Property gtValUmbPCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtValUmbPC
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property pAcuBombeoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpAcuBombeo
            End Get
        End Property
        
        Public ReadOnly Property pAcuRecargaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpAcuRecarga
            End Get
        End Property
        
        Public ReadOnly Property RKCoefRestrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRKCoefRestr
            End Get
        End Property
        
        Public ReadOnly Property aGCUmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaGCUm
            End Get
        End Property
        
        Public ReadOnly Property aGCU10aColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaGCU10a
            End Get
        End Property
        
        Public ReadOnly Property OP_N1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOP_N1
            End Get
        End Property
        
        Public ReadOnly Property OP_N2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOP_N2
            End Get
        End Property
        
        Public ReadOnly Property OP_N3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOP_N3
            End Get
        End Property
        
        Public ReadOnly Property OP_ElemRetornoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOP_ElemRetorno
            End Get
        End Property
        
        Public ReadOnly Property OP_CoefRetornoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOP_CoefRetorno
            End Get
        End Property
        
    End Class
    
    Partial Public Class ElemRetornoDataTable
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As ElemRetornoRow
            Get
                Return CType(Me.Rows(index),ElemRetornoRow)
            End Get
        End Property
        
        Public Event ElemRetornoRowChanging As ElemRetornoRowChangeEventHandler
        
        Public Event ElemRetornoRowChanged As ElemRetornoRowChangeEventHandler
        
        Public Event ElemRetornoRowDeleting As ElemRetornoRowChangeEventHandler
        
        Public Event ElemRetornoRowDeleted As ElemRetornoRowChangeEventHandler
        
        Public Function FindByCodElementoCodEscenario(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As ElemRetornoRow
            Return CType(Me.Rows.Find(New Object() {CodElemento, CodEscenario}),ElemRetornoRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ElemRetornoDataTable = CType(MyBase.Clone,ElemRetornoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ElemRetornoDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnpNombre = MyBase.Columns("pNombre")
            Me.columnpNudoConecta = MyBase.Columns("pNudoConecta")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
        End Sub
        
        Private Sub InitClass()
            Me.columnpNombre = New Global.System.Data.DataColumn("pNombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpNombre)
            Me.columnpNudoConecta = New Global.System.Data.DataColumn("pNudoConecta", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpNudoConecta)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodElemento, Me.columnCodEscenario}, true))
            Me.columnpNombre.MaxLength = 50
            Me.columnCodElemento.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewElemRetornoRow() As ElemRetornoRow
            Return CType(Me.NewRow,ElemRetornoRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ElemRetornoRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ElemRetornoRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ElemRetornoRowChangedEvent) Is Nothing) Then
                RaiseEvent ElemRetornoRowChanged(Me, New ElemRetornoRowChangeEvent(CType(e.Row,ElemRetornoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ElemRetornoRowChangingEvent) Is Nothing) Then
                RaiseEvent ElemRetornoRowChanging(Me, New ElemRetornoRowChangeEvent(CType(e.Row,ElemRetornoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ElemRetornoRowDeletedEvent) Is Nothing) Then
                RaiseEvent ElemRetornoRowDeleted(Me, New ElemRetornoRowChangeEvent(CType(e.Row,ElemRetornoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ElemRetornoRowDeletingEvent) Is Nothing) Then
                RaiseEvent ElemRetornoRowDeleting(Me, New ElemRetornoRowChangeEvent(CType(e.Row,ElemRetornoRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveElemRetornoRow(ByVal row As ElemRetornoRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "ElemRetornoDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class IndicAlarmaDataTable
        Inherits Global.System.Data.TypedTableBase(Of IndicAlarmaRow)
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columngtNombre As Global.System.Data.DataColumn
        
        Private columntipoElemento As Global.System.Data.DataColumn
        
        Private columntipoCurva As Global.System.Data.DataColumn
        
        Private columntipoAccion As Global.System.Data.DataColumn
        
        Private columnmesesAportacion As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "IndicAlarma"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property gtNombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtNombre
            End Get
        End Property
        
        Public ReadOnly Property tipoElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoElemento
            End Get
        End Property
        
        Public ReadOnly Property tipoCurvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoCurva
            End Get
        End Property
        
        Public ReadOnly Property tipoAccionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoAccion
            End Get
        End Property
        
        Public ReadOnly Property mesesAportacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmesesAportacion
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As IndicAlarmaRow
            Get
                Return CType(Me.Rows(index),IndicAlarmaRow)
            End Get
        End Property
        
        Public Event IndicAlarmaRowChanging As IndicAlarmaRowChangeEventHandler
        
        Public Event IndicAlarmaRowChanged As IndicAlarmaRowChangeEventHandler
        
        Public Event IndicAlarmaRowDeleting As IndicAlarmaRowChangeEventHandler
        
        Public Event IndicAlarmaRowDeleted As IndicAlarmaRowChangeEventHandler
        
        Public Overloads Sub AddIndicAlarmaRow(ByVal row As IndicAlarmaRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Function FindByCodElementoCodEscenario(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As IndicAlarmaRow
            Return CType(Me.Rows.Find(New Object() {CodElemento, CodEscenario}),IndicAlarmaRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As IndicAlarmaDataTable = CType(MyBase.Clone,IndicAlarmaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New IndicAlarmaDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columngtNombre = MyBase.Columns("gtNombre")
            Me.columntipoElemento = MyBase.Columns("tipoElemento")
            Me.columntipoCurva = MyBase.Columns("tipoCurva")
            Me.columntipoAccion = MyBase.Columns("tipoAccion")
            Me.columnmesesAportacion = MyBase.Columns("mesesAportacion")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columngtNombre = New Global.System.Data.DataColumn("gtNombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtNombre)
            Me.columntipoElemento = New Global.System.Data.DataColumn("tipoElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoElemento)
            Me.columntipoCurva = New Global.System.Data.DataColumn("tipoCurva", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoCurva)
            Me.columntipoAccion = New Global.System.Data.DataColumn("tipoAccion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoAccion)
            Me.columnmesesAportacion = New Global.System.Data.DataColumn("mesesAportacion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmesesAportacion)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodElemento, Me.columnCodEscenario}, true))
            Me.columnCodElemento.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
            Me.columngtNombre.MaxLength = 50
        End Sub
        
        Public Function NewIndicAlarmaRow() As IndicAlarmaRow
            Return CType(Me.NewRow,IndicAlarmaRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New IndicAlarmaRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(IndicAlarmaRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.IndicAlarmaRowChangedEvent) Is Nothing) Then
                RaiseEvent IndicAlarmaRowChanged(Me, New IndicAlarmaRowChangeEvent(CType(e.Row,IndicAlarmaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.IndicAlarmaRowChangingEvent) Is Nothing) Then
                RaiseEvent IndicAlarmaRowChanging(Me, New IndicAlarmaRowChangeEvent(CType(e.Row,IndicAlarmaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.IndicAlarmaRowDeletedEvent) Is Nothing) Then
                RaiseEvent IndicAlarmaRowDeleted(Me, New IndicAlarmaRowChangeEvent(CType(e.Row,IndicAlarmaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.IndicAlarmaRowDeletingEvent) Is Nothing) Then
                RaiseEvent IndicAlarmaRowDeleting(Me, New IndicAlarmaRowChangeEvent(CType(e.Row,IndicAlarmaRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveIndicAlarmaRow(ByVal row As IndicAlarmaRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "IndicAlarmaDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ModelosDataTable
        Inherits Global.System.Data.TypedTableBase(Of ModelosRow)
        
        Private columnCodModelo As Global.System.Data.DataColumn
        
        Private columnNombreCorto As Global.System.Data.DataColumn
        
        Private columnNombreLargo As Global.System.Data.DataColumn
        
        Private columnVersion As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Modelos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodModeloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodModelo
            End Get
        End Property
        
        Public ReadOnly Property NombreCortoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreCorto
            End Get
        End Property
        
        Public ReadOnly Property NombreLargoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreLargo
            End Get
        End Property
        
        Public ReadOnly Property VersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVersion
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As ModelosRow
            Get
                Return CType(Me.Rows(index),ModelosRow)
            End Get
        End Property
        
        Public Event ModelosRowChanging As ModelosRowChangeEventHandler
        
        Public Event ModelosRowChanged As ModelosRowChangeEventHandler
        
        Public Event ModelosRowDeleting As ModelosRowChangeEventHandler
        
        Public Event ModelosRowDeleted As ModelosRowChangeEventHandler
        
        Public Function FindByCodModelo(ByVal CodModelo As Integer) As ModelosRow
            Return CType(Me.Rows.Find(New Object() {CodModelo}),ModelosRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ModelosDataTable = CType(MyBase.Clone,ModelosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ModelosDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodModelo = MyBase.Columns("CodModelo")
            Me.columnNombreCorto = MyBase.Columns("NombreCorto")
            Me.columnNombreLargo = MyBase.Columns("NombreLargo")
            Me.columnVersion = MyBase.Columns("Version")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodModelo = New Global.System.Data.DataColumn("CodModelo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodModelo)
            Me.columnNombreCorto = New Global.System.Data.DataColumn("NombreCorto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreCorto)
            Me.columnNombreLargo = New Global.System.Data.DataColumn("NombreLargo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreLargo)
            Me.columnVersion = New Global.System.Data.DataColumn("Version", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVersion)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodModelo}, true))
            Me.columnCodModelo.AllowDBNull = false
            Me.columnCodModelo.Unique = true
            Me.columnNombreCorto.MaxLength = 50
            Me.columnNombreLargo.MaxLength = 255
        End Sub
        
        Public Function NewModelosRow() As ModelosRow
            Return CType(Me.NewRow,ModelosRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ModelosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ModelosRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ModelosRowChangedEvent) Is Nothing) Then
                RaiseEvent ModelosRowChanged(Me, New ModelosRowChangeEvent(CType(e.Row,ModelosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ModelosRowChangingEvent) Is Nothing) Then
                RaiseEvent ModelosRowChanging(Me, New ModelosRowChangeEvent(CType(e.Row,ModelosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ModelosRowDeletedEvent) Is Nothing) Then
                RaiseEvent ModelosRowDeleted(Me, New ModelosRowChangeEvent(CType(e.Row,ModelosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ModelosRowDeletingEvent) Is Nothing) Then
                RaiseEvent ModelosRowDeleting(Me, New ModelosRowChangeEvent(CType(e.Row,ModelosRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveModelosRow(ByVal row As ModelosRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "ModelosDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class RecargaArtifDataTable
        Inherits Global.System.Data.TypedTableBase(Of RecargaArtifRow)
        
        Private columnAccElemRecarga As Global.System.Data.DataColumn
        
        Private columnCodAcuifDestino As Global.System.Data.DataColumn
        
        Private columnQMaxRecarga As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "RecargaArtif"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property AccElemRecargaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccElemRecarga
            End Get
        End Property
        
        Public ReadOnly Property CodAcuifDestinoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodAcuifDestino
            End Get
        End Property
        
        Public ReadOnly Property QMaxRecargaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQMaxRecarga
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As RecargaArtifRow
            Get
                Return CType(Me.Rows(index),RecargaArtifRow)
            End Get
        End Property
        
        Public Event RecargaArtifRowChanging As RecargaArtifRowChangeEventHandler
        
        Public Event RecargaArtifRowChanged As RecargaArtifRowChangeEventHandler
        
        Public Event RecargaArtifRowDeleting As RecargaArtifRowChangeEventHandler
        
        Public Event RecargaArtifRowDeleted As RecargaArtifRowChangeEventHandler
        
        Public Function FindByCodElementoCodEscenario(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As RecargaArtifRow
            Return CType(Me.Rows.Find(New Object() {CodElemento, CodEscenario}),RecargaArtifRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RecargaArtifDataTable = CType(MyBase.Clone,RecargaArtifDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RecargaArtifDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnAccElemRecarga = MyBase.Columns("AccElemRecarga")
            Me.columnCodAcuifDestino = MyBase.Columns("CodAcuifDestino")
            Me.columnQMaxRecarga = MyBase.Columns("QMaxRecarga")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
        End Sub
        
        Private Sub InitClass()
            Me.columnAccElemRecarga = New Global.System.Data.DataColumn("AccElemRecarga", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccElemRecarga)
            Me.columnCodAcuifDestino = New Global.System.Data.DataColumn("CodAcuifDestino", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodAcuifDestino)
            Me.columnQMaxRecarga = New Global.System.Data.DataColumn("QMaxRecarga", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQMaxRecarga)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodElemento, Me.columnCodEscenario}, true))
            Me.columnCodElemento.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewRecargaArtifRow() As RecargaArtifRow
            Return CType(Me.NewRow,RecargaArtifRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RecargaArtifRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RecargaArtifRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RecargaArtifRowChangedEvent) Is Nothing) Then
                RaiseEvent RecargaArtifRowChanged(Me, New RecargaArtifRowChangeEvent(CType(e.Row,RecargaArtifRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RecargaArtifRowChangingEvent) Is Nothing) Then
                RaiseEvent RecargaArtifRowChanging(Me, New RecargaArtifRowChangeEvent(CType(e.Row,RecargaArtifRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RecargaArtifRowDeletedEvent) Is Nothing) Then
                RaiseEvent RecargaArtifRowDeleted(Me, New RecargaArtifRowChangeEvent(CType(e.Row,RecargaArtifRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RecargaArtifRowDeletingEvent) Is Nothing) Then
                RaiseEvent RecargaArtifRowDeleting(Me, New RecargaArtifRowChangeEvent(CType(e.Row,RecargaArtifRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveRecargaArtifRow(ByVal row As RecargaArtifRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "RecargaArtifDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TauxArchivosDataTable
        Inherits Global.System.Data.TypedTableBase(Of TauxArchivosRow)
        
        Private columnCodDato As Global.System.Data.DataColumn
        
        Private columnColumna As Global.System.Data.DataColumn
        
        Private columnTitulo As Global.System.Data.DataColumn
        
        Private columnTipoDato As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TauxArchivos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodDatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDato
            End Get
        End Property
        
        Public ReadOnly Property ColumnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumna
            End Get
        End Property
        
        Public ReadOnly Property TituloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitulo
            End Get
        End Property
        
        Public ReadOnly Property TipoDatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDato
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TauxArchivosRow
            Get
                Return CType(Me.Rows(index),TauxArchivosRow)
            End Get
        End Property
        
        Public Event TauxArchivosRowChanging As TauxArchivosRowChangeEventHandler
        
        Public Event TauxArchivosRowChanged As TauxArchivosRowChangeEventHandler
        
        Public Event TauxArchivosRowDeleting As TauxArchivosRowChangeEventHandler
        
        Public Event TauxArchivosRowDeleted As TauxArchivosRowChangeEventHandler
        
        Public Function FindByCodEscenarioCodDatoTipoDato(ByVal CodEscenario As Integer, ByVal CodDato As Integer, ByVal TipoDato As Integer) As TauxArchivosRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodDato, TipoDato}),TauxArchivosRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TauxArchivosDataTable = CType(MyBase.Clone,TauxArchivosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TauxArchivosDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodDato = MyBase.Columns("CodDato")
            Me.columnColumna = MyBase.Columns("Columna")
            Me.columnTitulo = MyBase.Columns("Titulo")
            Me.columnTipoDato = MyBase.Columns("TipoDato")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodDato = New Global.System.Data.DataColumn("CodDato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDato)
            Me.columnColumna = New Global.System.Data.DataColumn("Columna", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumna)
            Me.columnTitulo = New Global.System.Data.DataColumn("Titulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitulo)
            Me.columnTipoDato = New Global.System.Data.DataColumn("TipoDato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDato)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodDato, Me.columnTipoDato}, true))
            Me.columnCodDato.AllowDBNull = false
            Me.columnTitulo.MaxLength = 255
            Me.columnTipoDato.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewTauxArchivosRow() As TauxArchivosRow
            Return CType(Me.NewRow,TauxArchivosRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TauxArchivosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TauxArchivosRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TauxArchivosRowChangedEvent) Is Nothing) Then
                RaiseEvent TauxArchivosRowChanged(Me, New TauxArchivosRowChangeEvent(CType(e.Row,TauxArchivosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TauxArchivosRowChangingEvent) Is Nothing) Then
                RaiseEvent TauxArchivosRowChanging(Me, New TauxArchivosRowChangeEvent(CType(e.Row,TauxArchivosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TauxArchivosRowDeletedEvent) Is Nothing) Then
                RaiseEvent TauxArchivosRowDeleted(Me, New TauxArchivosRowChangeEvent(CType(e.Row,TauxArchivosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TauxArchivosRowDeletingEvent) Is Nothing) Then
                RaiseEvent TauxArchivosRowDeleting(Me, New TauxArchivosRowChangeEvent(CType(e.Row,TauxArchivosRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTauxArchivosRow(ByVal row As TauxArchivosRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TauxArchivosDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TAuxCondiHidraDataTable
        Inherits Global.System.Data.TypedTableBase(Of TAuxCondiHidraRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TAuxCondiHidra"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TAuxCondiHidraRow
            Get
                Return CType(Me.Rows(index),TAuxCondiHidraRow)
            End Get
        End Property
        
        Public Event TAuxCondiHidraRowChanging As TAuxCondiHidraRowChangeEventHandler
        
        Public Event TAuxCondiHidraRowChanged As TAuxCondiHidraRowChangeEventHandler
        
        Public Event TAuxCondiHidraRowDeleting As TAuxCondiHidraRowChangeEventHandler
        
        Public Event TAuxCondiHidraRowDeleted As TAuxCondiHidraRowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TAuxCondiHidraDataTable = CType(MyBase.Clone,TAuxCondiHidraDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TAuxCondiHidraDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
        End Sub
        
        Public Function NewTAuxCondiHidraRow() As TAuxCondiHidraRow
            Return CType(Me.NewRow,TAuxCondiHidraRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TAuxCondiHidraRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TAuxCondiHidraRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TAuxCondiHidraRowChangedEvent) Is Nothing) Then
                RaiseEvent TAuxCondiHidraRowChanged(Me, New TAuxCondiHidraRowChangeEvent(CType(e.Row,TAuxCondiHidraRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TAuxCondiHidraRowChangingEvent) Is Nothing) Then
                RaiseEvent TAuxCondiHidraRowChanging(Me, New TAuxCondiHidraRowChangeEvent(CType(e.Row,TAuxCondiHidraRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TAuxCondiHidraRowDeletedEvent) Is Nothing) Then
                RaiseEvent TAuxCondiHidraRowDeleted(Me, New TAuxCondiHidraRowChangeEvent(CType(e.Row,TAuxCondiHidraRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TAuxCondiHidraRowDeletingEvent) Is Nothing) Then
                RaiseEvent TAuxCondiHidraRowDeleting(Me, New TAuxCondiHidraRowChangeEvent(CType(e.Row,TAuxCondiHidraRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTAuxCondiHidraRow(ByVal row As TAuxCondiHidraRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TAuxCondiHidraDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TAuxElemTipoDataTable
        Inherits Global.System.Data.TypedTableBase(Of TAuxElemTipoRow)
        
        Private columnCodElem As Global.System.Data.DataColumn
        
        Private columnNombre As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TAuxElemTipo"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodElemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElem
            End Get
        End Property
        
        Public ReadOnly Property NombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombre
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TAuxElemTipoRow
            Get
                Return CType(Me.Rows(index),TAuxElemTipoRow)
            End Get
        End Property
        
        Public Event TAuxElemTipoRowChanging As TAuxElemTipoRowChangeEventHandler
        
        Public Event TAuxElemTipoRowChanged As TAuxElemTipoRowChangeEventHandler
        
        Public Event TAuxElemTipoRowDeleting As TAuxElemTipoRowChangeEventHandler
        
        Public Event TAuxElemTipoRowDeleted As TAuxElemTipoRowChangeEventHandler
        
        Public Function FindByCodElem(ByVal CodElem As Integer) As TAuxElemTipoRow
            Return CType(Me.Rows.Find(New Object() {CodElem}),TAuxElemTipoRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TAuxElemTipoDataTable = CType(MyBase.Clone,TAuxElemTipoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TAuxElemTipoDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodElem = MyBase.Columns("CodElem")
            Me.columnNombre = MyBase.Columns("Nombre")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodElem = New Global.System.Data.DataColumn("CodElem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElem)
            Me.columnNombre = New Global.System.Data.DataColumn("Nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombre)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodElem}, true))
            Me.columnCodElem.AllowDBNull = false
            Me.columnCodElem.Unique = true
            Me.columnNombre.MaxLength = 50
        End Sub
        
        Public Function NewTAuxElemTipoRow() As TAuxElemTipoRow
            Return CType(Me.NewRow,TAuxElemTipoRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TAuxElemTipoRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TAuxElemTipoRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TAuxElemTipoRowChangedEvent) Is Nothing) Then
                RaiseEvent TAuxElemTipoRowChanged(Me, New TAuxElemTipoRowChangeEvent(CType(e.Row,TAuxElemTipoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TAuxElemTipoRowChangingEvent) Is Nothing) Then
                RaiseEvent TAuxElemTipoRowChanging(Me, New TAuxElemTipoRowChangeEvent(CType(e.Row,TAuxElemTipoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TAuxElemTipoRowDeletedEvent) Is Nothing) Then
                RaiseEvent TAuxElemTipoRowDeleted(Me, New TAuxElemTipoRowChangeEvent(CType(e.Row,TAuxElemTipoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TAuxElemTipoRowDeletingEvent) Is Nothing) Then
                RaiseEvent TAuxElemTipoRowDeleting(Me, New TAuxElemTipoRowChangeEvent(CType(e.Row,TAuxElemTipoRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTAuxElemTipoRow(ByVal row As TAuxElemTipoRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TAuxElemTipoDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TAuxEscElemDataTable
        Inherits Global.System.Data.TypedTableBase(Of TAuxEscElemRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnCodTipoElem As Global.System.Data.DataColumn
        
        Private columnNomElem As Global.System.Data.DataColumn
        
        Private columnNudoOrigen As Global.System.Data.DataColumn
        
        Private columnNudoDestino As Global.System.Data.DataColumn
        
        Private columnNumUser As Global.System.Data.DataColumn
        
        Private columnRefExterna As Global.System.Data.DataColumn
        
        Private columnCod_Esp As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TAuxEscElem"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property CodTipoElemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodTipoElem
            End Get
        End Property
        
        Public ReadOnly Property NomElemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomElem
            End Get
        End Property
        
        Public ReadOnly Property NudoOrigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNudoOrigen
            End Get
        End Property
        
        Public ReadOnly Property NudoDestinoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNudoDestino
            End Get
        End Property
        
        Public ReadOnly Property NumUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumUser
            End Get
        End Property
        
        Public ReadOnly Property RefExternaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRefExterna
            End Get
        End Property
        
        Public ReadOnly Property Cod_EspColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Esp
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TAuxEscElemRow
            Get
                Return CType(Me.Rows(index),TAuxEscElemRow)
            End Get
        End Property
        
        Public Event TAuxEscElemRowChanging As TAuxEscElemRowChangeEventHandler
        
        Public Event TAuxEscElemRowChanged As TAuxEscElemRowChangeEventHandler
        
        Public Event TAuxEscElemRowDeleting As TAuxEscElemRowChangeEventHandler
        
        Public Event TAuxEscElemRowDeleted As TAuxEscElemRowChangeEventHandler
        
        Public Function FindByCodEscenarioCodElemento(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As TAuxEscElemRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodElemento}),TAuxEscElemRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TAuxEscElemDataTable = CType(MyBase.Clone,TAuxEscElemDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TAuxEscElemDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnCodTipoElem = MyBase.Columns("CodTipoElem")
            Me.columnNomElem = MyBase.Columns("NomElem")
            Me.columnNudoOrigen = MyBase.Columns("NudoOrigen")
            Me.columnNudoDestino = MyBase.Columns("NudoDestino")
            Me.columnNumUser = MyBase.Columns("NumUser")
            Me.columnRefExterna = MyBase.Columns("RefExterna")
            Me.columnCod_Esp = MyBase.Columns("Cod_Esp")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnCodTipoElem = New Global.System.Data.DataColumn("CodTipoElem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodTipoElem)
            Me.columnNomElem = New Global.System.Data.DataColumn("NomElem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomElem)
            Me.columnNudoOrigen = New Global.System.Data.DataColumn("NudoOrigen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNudoOrigen)
            Me.columnNudoDestino = New Global.System.Data.DataColumn("NudoDestino", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNudoDestino)
            Me.columnNumUser = New Global.System.Data.DataColumn("NumUser", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumUser)
            Me.columnRefExterna = New Global.System.Data.DataColumn("RefExterna", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefExterna)
            Me.columnCod_Esp = New Global.System.Data.DataColumn("Cod_Esp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Esp)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodElemento}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodElemento.AllowDBNull = false
            Me.columnNomElem.MaxLength = 255
            Me.columnRefExterna.MaxLength = 50
        End Sub
        
        Public Function NewTAuxEscElemRow() As TAuxEscElemRow
            Return CType(Me.NewRow,TAuxEscElemRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TAuxEscElemRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TAuxEscElemRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TAuxEscElemRowChangedEvent) Is Nothing) Then
                RaiseEvent TAuxEscElemRowChanged(Me, New TAuxEscElemRowChangeEvent(CType(e.Row,TAuxEscElemRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TAuxEscElemRowChangingEvent) Is Nothing) Then
                RaiseEvent TAuxEscElemRowChanging(Me, New TAuxEscElemRowChangeEvent(CType(e.Row,TAuxEscElemRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TAuxEscElemRowDeletedEvent) Is Nothing) Then
                RaiseEvent TAuxEscElemRowDeleted(Me, New TAuxEscElemRowChangeEvent(CType(e.Row,TAuxEscElemRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TAuxEscElemRowDeletingEvent) Is Nothing) Then
                RaiseEvent TAuxEscElemRowDeleting(Me, New TAuxEscElemRowChangeEvent(CType(e.Row,TAuxEscElemRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTAuxEscElemRow(ByVal row As TAuxEscElemRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TAuxEscElemDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TAuxGeomEmbDataTable
        Inherits Global.System.Data.TypedTableBase(Of TAuxGeomEmbRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnpCota As Global.System.Data.DataColumn
        
        Private columnpSuperficie As Global.System.Data.DataColumn
        
        Private columnpVolumen As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TAuxGeomEmb"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        Public ReadOnly Property pCotaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpCota
            End Get
        End Property
        
        Public ReadOnly Property pSuperficieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpSuperficie
            End Get
        End Property
        
        Public ReadOnly Property pVolumenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpVolumen
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TAuxGeomEmbRow
            Get
                Return CType(Me.Rows(index),TAuxGeomEmbRow)
            End Get
        End Property
        
        Public Event TAuxGeomEmbRowChanging As TAuxGeomEmbRowChangeEventHandler
        
        Public Event TAuxGeomEmbRowChanged As TAuxGeomEmbRowChangeEventHandler
        
        Public Event TAuxGeomEmbRowDeleting As TAuxGeomEmbRowChangeEventHandler
        
        Public Event TAuxGeomEmbRowDeleted As TAuxGeomEmbRowChangeEventHandler
        
        Public Function FindByCodEscenarioCodElementoid(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal id As Integer) As TAuxGeomEmbRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodElemento, id}),TAuxGeomEmbRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TAuxGeomEmbDataTable = CType(MyBase.Clone,TAuxGeomEmbDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TAuxGeomEmbDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnid = MyBase.Columns("id")
            Me.columnpCota = MyBase.Columns("pCota")
            Me.columnpSuperficie = MyBase.Columns("pSuperficie")
            Me.columnpVolumen = MyBase.Columns("pVolumen")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnpCota = New Global.System.Data.DataColumn("pCota", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpCota)
            Me.columnpSuperficie = New Global.System.Data.DataColumn("pSuperficie", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpSuperficie)
            Me.columnpVolumen = New Global.System.Data.DataColumn("pVolumen", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpVolumen)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodElemento, Me.columnid}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodElemento.AllowDBNull = false
            Me.columnid.AllowDBNull = false
        End Sub
        
        Public Function NewTAuxGeomEmbRow() As TAuxGeomEmbRow
            Return CType(Me.NewRow,TAuxGeomEmbRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TAuxGeomEmbRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TAuxGeomEmbRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TAuxGeomEmbRowChangedEvent) Is Nothing) Then
                RaiseEvent TAuxGeomEmbRowChanged(Me, New TAuxGeomEmbRowChangeEvent(CType(e.Row,TAuxGeomEmbRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TAuxGeomEmbRowChangingEvent) Is Nothing) Then
                RaiseEvent TAuxGeomEmbRowChanging(Me, New TAuxGeomEmbRowChangeEvent(CType(e.Row,TAuxGeomEmbRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TAuxGeomEmbRowDeletedEvent) Is Nothing) Then
                RaiseEvent TAuxGeomEmbRowDeleted(Me, New TAuxGeomEmbRowChangeEvent(CType(e.Row,TAuxGeomEmbRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TAuxGeomEmbRowDeletingEvent) Is Nothing) Then
                RaiseEvent TAuxGeomEmbRowDeleting(Me, New TAuxGeomEmbRowChangeEvent(CType(e.Row,TAuxGeomEmbRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTAuxGeomEmbRow(ByVal row As TAuxGeomEmbRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TAuxGeomEmbDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TAuxIAEmbalsesDataTable
        Inherits Global.System.Data.TypedTableBase(Of TAuxIAEmbalsesRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columngtCodEmbalse As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TAuxIAEmbalses"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property gtCodEmbalseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtCodEmbalse
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TAuxIAEmbalsesRow
            Get
                Return CType(Me.Rows(index),TAuxIAEmbalsesRow)
            End Get
        End Property
        
        Public Event TAuxIAEmbalsesRowChanging As TAuxIAEmbalsesRowChangeEventHandler
        
        Public Event TAuxIAEmbalsesRowChanged As TAuxIAEmbalsesRowChangeEventHandler
        
        Public Event TAuxIAEmbalsesRowDeleting As TAuxIAEmbalsesRowChangeEventHandler
        
        Public Event TAuxIAEmbalsesRowDeleted As TAuxIAEmbalsesRowChangeEventHandler
        
        Public Function FindByCodEscenarioCodElementogtCodEmbalse(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal gtCodEmbalse As Integer) As TAuxIAEmbalsesRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodElemento, gtCodEmbalse}),TAuxIAEmbalsesRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TAuxIAEmbalsesDataTable = CType(MyBase.Clone,TAuxIAEmbalsesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TAuxIAEmbalsesDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columngtCodEmbalse = MyBase.Columns("gtCodEmbalse")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columngtCodEmbalse = New Global.System.Data.DataColumn("gtCodEmbalse", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtCodEmbalse)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodElemento, Me.columngtCodEmbalse}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodElemento.AllowDBNull = false
            Me.columngtCodEmbalse.AllowDBNull = false
        End Sub
        
        Public Function NewTAuxIAEmbalsesRow() As TAuxIAEmbalsesRow
            Return CType(Me.NewRow,TAuxIAEmbalsesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TAuxIAEmbalsesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TAuxIAEmbalsesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TAuxIAEmbalsesRowChangedEvent) Is Nothing) Then
                RaiseEvent TAuxIAEmbalsesRowChanged(Me, New TAuxIAEmbalsesRowChangeEvent(CType(e.Row,TAuxIAEmbalsesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TAuxIAEmbalsesRowChangingEvent) Is Nothing) Then
                RaiseEvent TAuxIAEmbalsesRowChanging(Me, New TAuxIAEmbalsesRowChangeEvent(CType(e.Row,TAuxIAEmbalsesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TAuxIAEmbalsesRowDeletedEvent) Is Nothing) Then
                RaiseEvent TAuxIAEmbalsesRowDeleted(Me, New TAuxIAEmbalsesRowChangeEvent(CType(e.Row,TAuxIAEmbalsesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TAuxIAEmbalsesRowDeletingEvent) Is Nothing) Then
                RaiseEvent TAuxIAEmbalsesRowDeleting(Me, New TAuxIAEmbalsesRowChangeEvent(CType(e.Row,TAuxIAEmbalsesRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTAuxIAEmbalsesRow(ByVal row As TAuxIAEmbalsesRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TAuxIAEmbalsesDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TAuxIAVolCoefDataTable
        Inherits Global.System.Data.TypedTableBase(Of TAuxIAVolCoefRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columngtMes As Global.System.Data.DataColumn
        
        Private columngtVolumen As Global.System.Data.DataColumn
        
        Private columngtCoeficiente As Global.System.Data.DataColumn
        
        Private columnorden As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TAuxIAVolCoef"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property gtMesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtMes
            End Get
        End Property
        
        Public ReadOnly Property gtVolumenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtVolumen
            End Get
        End Property
        
        Public ReadOnly Property gtCoeficienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtCoeficiente
            End Get
        End Property
        
        Public ReadOnly Property ordenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnorden
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TAuxIAVolCoefRow
            Get
                Return CType(Me.Rows(index),TAuxIAVolCoefRow)
            End Get
        End Property
        
        Public Event TAuxIAVolCoefRowChanging As TAuxIAVolCoefRowChangeEventHandler
        
        Public Event TAuxIAVolCoefRowChanged As TAuxIAVolCoefRowChangeEventHandler
        
        Public Event TAuxIAVolCoefRowDeleting As TAuxIAVolCoefRowChangeEventHandler
        
        Public Event TAuxIAVolCoefRowDeleted As TAuxIAVolCoefRowChangeEventHandler
        
        Public Function FindByCodEscenarioCodElementoorden(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal orden As Integer) As TAuxIAVolCoefRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodElemento, orden}),TAuxIAVolCoefRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TAuxIAVolCoefDataTable = CType(MyBase.Clone,TAuxIAVolCoefDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TAuxIAVolCoefDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columngtMes = MyBase.Columns("gtMes")
            Me.columngtVolumen = MyBase.Columns("gtVolumen")
            Me.columngtCoeficiente = MyBase.Columns("gtCoeficiente")
            Me.columnorden = MyBase.Columns("orden")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columngtMes = New Global.System.Data.DataColumn("gtMes", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtMes)
            Me.columngtVolumen = New Global.System.Data.DataColumn("gtVolumen", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtVolumen)
            Me.columngtCoeficiente = New Global.System.Data.DataColumn("gtCoeficiente", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtCoeficiente)
            Me.columnorden = New Global.System.Data.DataColumn("orden", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorden)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodElemento, Me.columnorden}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodElemento.AllowDBNull = false
            Me.columnorden.AllowDBNull = false
        End Sub
        
        Public Function NewTAuxIAVolCoefRow() As TAuxIAVolCoefRow
            Return CType(Me.NewRow,TAuxIAVolCoefRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TAuxIAVolCoefRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TAuxIAVolCoefRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TAuxIAVolCoefRowChangedEvent) Is Nothing) Then
                RaiseEvent TAuxIAVolCoefRowChanged(Me, New TAuxIAVolCoefRowChangeEvent(CType(e.Row,TAuxIAVolCoefRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TAuxIAVolCoefRowChangingEvent) Is Nothing) Then
                RaiseEvent TAuxIAVolCoefRowChanging(Me, New TAuxIAVolCoefRowChangeEvent(CType(e.Row,TAuxIAVolCoefRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TAuxIAVolCoefRowDeletedEvent) Is Nothing) Then
                RaiseEvent TAuxIAVolCoefRowDeleted(Me, New TAuxIAVolCoefRowChangeEvent(CType(e.Row,TAuxIAVolCoefRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TAuxIAVolCoefRowDeletingEvent) Is Nothing) Then
                RaiseEvent TAuxIAVolCoefRowDeleting(Me, New TAuxIAVolCoefRowChangeEvent(CType(e.Row,TAuxIAVolCoefRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTAuxIAVolCoefRow(ByVal row As TAuxIAVolCoefRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TAuxIAVolCoefDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TAuxMensualHistorDataTable
        Inherits Global.System.Data.TypedTableBase(Of TAuxMensualHistorRow)
        
        Private columnAnnio As Global.System.Data.DataColumn
        
        Private columnMes As Global.System.Data.DataColumn
        
        Private columnValor As Global.System.Data.DataColumn
        
        Private columnTipoDato As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TAuxMensualHistor"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property AnnioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnnio
            End Get
        End Property
        
        Public ReadOnly Property MesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes
            End Get
        End Property
        
        Public ReadOnly Property ValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor
            End Get
        End Property
        
        Public ReadOnly Property TipoDatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDato
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TAuxMensualHistorRow
            Get
                Return CType(Me.Rows(index),TAuxMensualHistorRow)
            End Get
        End Property
        
        Public Event TAuxMensualHistorRowChanging As TAuxMensualHistorRowChangeEventHandler
        
        Public Event TAuxMensualHistorRowChanged As TAuxMensualHistorRowChangeEventHandler
        
        Public Event TAuxMensualHistorRowDeleting As TAuxMensualHistorRowChangeEventHandler
        
        Public Event TAuxMensualHistorRowDeleted As TAuxMensualHistorRowChangeEventHandler
        
        Public Overloads Sub AddTAuxMensualHistorRow(ByVal row As TAuxMensualHistorRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddTAuxMensualHistorRow( _
                    ByVal Annio As Short,  _
                    ByVal Mes As Byte,  _
                    ByVal Valor As Single,  _
                    ByVal TipoDato As Integer,  _
                    ByVal CodElemento As Integer,  _
                    ByVal CodEscenario As Integer) As TAuxMensualHistorRow
            Dim rowTAuxMensualHistorRow As TAuxMensualHistorRow = CType(Me.NewRow,TAuxMensualHistorRow)
            Dim columnValuesArray() As Object = New Object() {Annio, Mes, Valor, TipoDato, CodElemento, CodEscenario}
            rowTAuxMensualHistorRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTAuxMensualHistorRow)
            Return rowTAuxMensualHistorRow
        End Function
        
        Public Function FindByCodEscenarioCodElementoTipoDatoAnnioMes(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal TipoDato As Integer, ByVal Annio As Short, ByVal Mes As Byte) As TAuxMensualHistorRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodElemento, TipoDato, Annio, Mes}),TAuxMensualHistorRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TAuxMensualHistorDataTable = CType(MyBase.Clone,TAuxMensualHistorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TAuxMensualHistorDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnAnnio = MyBase.Columns("Annio")
            Me.columnMes = MyBase.Columns("Mes")
            Me.columnValor = MyBase.Columns("Valor")
            Me.columnTipoDato = MyBase.Columns("TipoDato")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
        End Sub
        
        Private Sub InitClass()
            Me.columnAnnio = New Global.System.Data.DataColumn("Annio", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnnio)
            Me.columnMes = New Global.System.Data.DataColumn("Mes", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMes)
            Me.columnValor = New Global.System.Data.DataColumn("Valor", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor)
            Me.columnTipoDato = New Global.System.Data.DataColumn("TipoDato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDato)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodElemento, Me.columnTipoDato, Me.columnAnnio, Me.columnMes}, true))
            Me.columnAnnio.AllowDBNull = false
            Me.columnMes.AllowDBNull = false
            Me.columnTipoDato.AllowDBNull = false
            Me.columnCodElemento.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewTAuxMensualHistorRow() As TAuxMensualHistorRow
            Return CType(Me.NewRow,TAuxMensualHistorRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TAuxMensualHistorRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TAuxMensualHistorRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TAuxMensualHistorRowChangedEvent) Is Nothing) Then
                RaiseEvent TAuxMensualHistorRowChanged(Me, New TAuxMensualHistorRowChangeEvent(CType(e.Row,TAuxMensualHistorRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TAuxMensualHistorRowChangingEvent) Is Nothing) Then
                RaiseEvent TAuxMensualHistorRowChanging(Me, New TAuxMensualHistorRowChangeEvent(CType(e.Row,TAuxMensualHistorRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TAuxMensualHistorRowDeletedEvent) Is Nothing) Then
                RaiseEvent TAuxMensualHistorRowDeleted(Me, New TAuxMensualHistorRowChangeEvent(CType(e.Row,TAuxMensualHistorRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TAuxMensualHistorRowDeletingEvent) Is Nothing) Then
                RaiseEvent TAuxMensualHistorRowDeleting(Me, New TAuxMensualHistorRowChangeEvent(CType(e.Row,TAuxMensualHistorRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTAuxMensualHistorRow(ByVal row As TAuxMensualHistorRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TAuxMensualHistorDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TAuxMensualMedioDataTable
        Inherits Global.System.Data.TypedTableBase(Of TAuxMensualMedioRow)
        
        Private columnMes As Global.System.Data.DataColumn
        
        Private columnValor As Global.System.Data.DataColumn
        
        Private columnTipoDato As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnorden As Global.System.Data.DataColumn
        
        Private columnNombreMes As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TAuxMensualMedio"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property MesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes
            End Get
        End Property
        
        Public ReadOnly Property ValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor
            End Get
        End Property
        
        Public ReadOnly Property TipoDatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDato
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property ordenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnorden
            End Get
        End Property
        
        Public ReadOnly Property NombreMesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreMes
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TAuxMensualMedioRow
            Get
                Return CType(Me.Rows(index),TAuxMensualMedioRow)
            End Get
        End Property
        
        Public Event TAuxMensualMedioRowChanging As TAuxMensualMedioRowChangeEventHandler
        
        Public Event TAuxMensualMedioRowChanged As TAuxMensualMedioRowChangeEventHandler
        
        Public Event TAuxMensualMedioRowDeleting As TAuxMensualMedioRowChangeEventHandler
        
        Public Event TAuxMensualMedioRowDeleted As TAuxMensualMedioRowChangeEventHandler
        
        Public Overloads Sub AddTAuxMensualMedioRow(ByVal row As TAuxMensualMedioRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddTAuxMensualMedioRow( _
                    ByVal Mes As Integer,  _
                    ByVal Valor As Single,  _
                    ByVal TipoDato As Integer,  _
                    ByVal CodElemento As Integer,  _
                    ByVal CodEscenario As Integer) As TAuxMensualMedioRow
            Dim rowTAuxMensualMedioRow As TAuxMensualMedioRow = CType(Me.NewRow,TAuxMensualMedioRow)
            Dim columnValuesArray() As Object = New Object() {Mes, Valor, TipoDato, CodElemento, CodEscenario, Nothing, Nothing}
            rowTAuxMensualMedioRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTAuxMensualMedioRow)
            Return rowTAuxMensualMedioRow
        End Function
        
        Public Function FindByCodEscenarioCodElementoTipoDatoMes(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal TipoDato As Integer, ByVal Mes As Integer) As TAuxMensualMedioRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodElemento, TipoDato, Mes}),TAuxMensualMedioRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TAuxMensualMedioDataTable = CType(MyBase.Clone,TAuxMensualMedioDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TAuxMensualMedioDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnMes = MyBase.Columns("Mes")
            Me.columnValor = MyBase.Columns("Valor")
            Me.columnTipoDato = MyBase.Columns("TipoDato")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnorden = MyBase.Columns("orden")
            Me.columnNombreMes = MyBase.Columns("NombreMes")
        End Sub
        
        Private Sub InitClass()
            Me.columnMes = New Global.System.Data.DataColumn("Mes", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMes)
            Me.columnValor = New Global.System.Data.DataColumn("Valor", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor)
            Me.columnTipoDato = New Global.System.Data.DataColumn("TipoDato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDato)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnorden = New Global.System.Data.DataColumn("orden", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnorden)
            Me.columnNombreMes = New Global.System.Data.DataColumn("NombreMes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreMes)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodElemento, Me.columnTipoDato, Me.columnMes}, true))
            Me.columnMes.AllowDBNull = false
            Me.columnTipoDato.AllowDBNull = false
            Me.columnCodElemento.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewTAuxMensualMedioRow() As TAuxMensualMedioRow
            Return CType(Me.NewRow,TAuxMensualMedioRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TAuxMensualMedioRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TAuxMensualMedioRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TAuxMensualMedioRowChangedEvent) Is Nothing) Then
                RaiseEvent TAuxMensualMedioRowChanged(Me, New TAuxMensualMedioRowChangeEvent(CType(e.Row,TAuxMensualMedioRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TAuxMensualMedioRowChangingEvent) Is Nothing) Then
                RaiseEvent TAuxMensualMedioRowChanging(Me, New TAuxMensualMedioRowChangeEvent(CType(e.Row,TAuxMensualMedioRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TAuxMensualMedioRowDeletedEvent) Is Nothing) Then
                RaiseEvent TAuxMensualMedioRowDeleted(Me, New TAuxMensualMedioRowChangeEvent(CType(e.Row,TAuxMensualMedioRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TAuxMensualMedioRowDeletingEvent) Is Nothing) Then
                RaiseEvent TAuxMensualMedioRowDeleting(Me, New TAuxMensualMedioRowChangeEvent(CType(e.Row,TAuxMensualMedioRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTAuxMensualMedioRow(ByVal row As TAuxMensualMedioRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TAuxMensualMedioDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TauxModelosTiposDataTable
        Inherits Global.System.Data.TypedTableBase(Of TauxModelosTiposRow)
        
        Private columnCodModelo As Global.System.Data.DataColumn
        
        Private columnCodTipoElem As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TauxModelosTipos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodModeloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodModelo
            End Get
        End Property
        
        Public ReadOnly Property CodTipoElemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodTipoElem
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TauxModelosTiposRow
            Get
                Return CType(Me.Rows(index),TauxModelosTiposRow)
            End Get
        End Property
        
        Public Event TauxModelosTiposRowChanging As TauxModelosTiposRowChangeEventHandler
        
        Public Event TauxModelosTiposRowChanged As TauxModelosTiposRowChangeEventHandler
        
        Public Event TauxModelosTiposRowDeleting As TauxModelosTiposRowChangeEventHandler
        
        Public Event TauxModelosTiposRowDeleted As TauxModelosTiposRowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TauxModelosTiposDataTable = CType(MyBase.Clone,TauxModelosTiposDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TauxModelosTiposDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodModelo = MyBase.Columns("CodModelo")
            Me.columnCodTipoElem = MyBase.Columns("CodTipoElem")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodModelo = New Global.System.Data.DataColumn("CodModelo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodModelo)
            Me.columnCodTipoElem = New Global.System.Data.DataColumn("CodTipoElem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodTipoElem)
        End Sub
        
        Public Function NewTauxModelosTiposRow() As TauxModelosTiposRow
            Return CType(Me.NewRow,TauxModelosTiposRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TauxModelosTiposRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TauxModelosTiposRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TauxModelosTiposRowChangedEvent) Is Nothing) Then
                RaiseEvent TauxModelosTiposRowChanged(Me, New TauxModelosTiposRowChangeEvent(CType(e.Row,TauxModelosTiposRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TauxModelosTiposRowChangingEvent) Is Nothing) Then
                RaiseEvent TauxModelosTiposRowChanging(Me, New TauxModelosTiposRowChangeEvent(CType(e.Row,TauxModelosTiposRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TauxModelosTiposRowDeletedEvent) Is Nothing) Then
                RaiseEvent TauxModelosTiposRowDeleted(Me, New TauxModelosTiposRowChangeEvent(CType(e.Row,TauxModelosTiposRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TauxModelosTiposRowDeletingEvent) Is Nothing) Then
                RaiseEvent TauxModelosTiposRowDeleting(Me, New TauxModelosTiposRowChangeEvent(CType(e.Row,TauxModelosTiposRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTauxModelosTiposRow(ByVal row As TauxModelosTiposRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TauxModelosTiposDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TAuxParContDataTable
        Inherits Global.System.Data.TypedTableBase(Of TAuxParContRow)
        
        Private columnCodParCont As Global.System.Data.DataColumn
        
        Private columnCodAcu As Global.System.Data.DataColumn
        
        Private columnNombre As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TAuxParCont"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodParContColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodParCont
            End Get
        End Property
        
        Public ReadOnly Property CodAcuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodAcu
            End Get
        End Property
        
        Public ReadOnly Property NombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombre
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TAuxParContRow
            Get
                Return CType(Me.Rows(index),TAuxParContRow)
            End Get
        End Property
        
        Public Event TAuxParContRowChanging As TAuxParContRowChangeEventHandler
        
        Public Event TAuxParContRowChanged As TAuxParContRowChangeEventHandler
        
        Public Event TAuxParContRowDeleting As TAuxParContRowChangeEventHandler
        
        Public Event TAuxParContRowDeleted As TAuxParContRowChangeEventHandler
        
        Public Overloads Function AddTAuxParContRow( _
                    ByVal CodParCont As Integer,  _
                    ByVal CodAcu As Integer,  _
                    ByVal Nombre As String,  _
                    ByVal CodEscenario As Integer) As TAuxParContRow
            Dim rowTAuxParContRow As TAuxParContRow = CType(Me.NewRow,TAuxParContRow)
            Dim columnValuesArray() As Object = New Object() {CodParCont, CodAcu, Nombre, CodEscenario}
            rowTAuxParContRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTAuxParContRow)
            Return rowTAuxParContRow
        End Function
        
        Public Function FindByCodEscenarioCodAcuCodParCont(ByVal CodEscenario As Integer, ByVal CodAcu As Integer, ByVal CodParCont As Integer) As TAuxParContRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodAcu, CodParCont}),TAuxParContRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TAuxParContDataTable = CType(MyBase.Clone,TAuxParContDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TAuxParContDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodParCont = MyBase.Columns("CodParCont")
            Me.columnCodAcu = MyBase.Columns("CodAcu")
            Me.columnNombre = MyBase.Columns("Nombre")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodParCont = New Global.System.Data.DataColumn("CodParCont", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodParCont)
            Me.columnCodAcu = New Global.System.Data.DataColumn("CodAcu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodAcu)
            Me.columnNombre = New Global.System.Data.DataColumn("Nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombre)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodAcu, Me.columnCodParCont}, true))
            Me.columnCodParCont.AllowDBNull = false
            Me.columnCodAcu.AllowDBNull = false
            Me.columnNombre.MaxLength = 255
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewTAuxParContRow() As TAuxParContRow
            Return CType(Me.NewRow,TAuxParContRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TAuxParContRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TAuxParContRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TAuxParContRowChangedEvent) Is Nothing) Then
                RaiseEvent TAuxParContRowChanged(Me, New TAuxParContRowChangeEvent(CType(e.Row,TAuxParContRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TAuxParContRowChangingEvent) Is Nothing) Then
                RaiseEvent TAuxParContRowChanging(Me, New TAuxParContRowChangeEvent(CType(e.Row,TAuxParContRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TAuxParContRowDeletedEvent) Is Nothing) Then
                RaiseEvent TAuxParContRowDeleted(Me, New TAuxParContRowChangeEvent(CType(e.Row,TAuxParContRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TAuxParContRowDeletingEvent) Is Nothing) Then
                RaiseEvent TAuxParContRowDeleting(Me, New TAuxParContRowChangeEvent(CType(e.Row,TAuxParContRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTAuxParContRow(ByVal row As TAuxParContRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TAuxParContDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TAuxTipoDatoDataTable
        Inherits Global.System.Data.TypedTableBase(Of TAuxTipoDatoRow)
        
        Private columnCodTipoDato As Global.System.Data.DataColumn
        
        Private columnTipoDato As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TAuxTipoDato"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodTipoDatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodTipoDato
            End Get
        End Property
        
        Public ReadOnly Property TipoDatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDato
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TAuxTipoDatoRow
            Get
                Return CType(Me.Rows(index),TAuxTipoDatoRow)
            End Get
        End Property
        
        Public Event TAuxTipoDatoRowChanging As TAuxTipoDatoRowChangeEventHandler
        
        Public Event TAuxTipoDatoRowChanged As TAuxTipoDatoRowChangeEventHandler
        
        Public Event TAuxTipoDatoRowDeleting As TAuxTipoDatoRowChangeEventHandler
        
        Public Event TAuxTipoDatoRowDeleted As TAuxTipoDatoRowChangeEventHandler
        
        Public Function FindByCodTipoDato(ByVal CodTipoDato As Integer) As TAuxTipoDatoRow
            Return CType(Me.Rows.Find(New Object() {CodTipoDato}),TAuxTipoDatoRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TAuxTipoDatoDataTable = CType(MyBase.Clone,TAuxTipoDatoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TAuxTipoDatoDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodTipoDato = MyBase.Columns("CodTipoDato")
            Me.columnTipoDato = MyBase.Columns("TipoDato")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodTipoDato = New Global.System.Data.DataColumn("CodTipoDato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodTipoDato)
            Me.columnTipoDato = New Global.System.Data.DataColumn("TipoDato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDato)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodTipoDato}, true))
            Me.columnCodTipoDato.AllowDBNull = false
            Me.columnCodTipoDato.Unique = true
            Me.columnTipoDato.MaxLength = 255
        End Sub
        
        Public Function NewTAuxTipoDatoRow() As TAuxTipoDatoRow
            Return CType(Me.NewRow,TAuxTipoDatoRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TAuxTipoDatoRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TAuxTipoDatoRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TAuxTipoDatoRowChangedEvent) Is Nothing) Then
                RaiseEvent TAuxTipoDatoRowChanged(Me, New TAuxTipoDatoRowChangeEvent(CType(e.Row,TAuxTipoDatoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TAuxTipoDatoRowChangingEvent) Is Nothing) Then
                RaiseEvent TAuxTipoDatoRowChanging(Me, New TAuxTipoDatoRowChangeEvent(CType(e.Row,TAuxTipoDatoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TAuxTipoDatoRowDeletedEvent) Is Nothing) Then
                RaiseEvent TAuxTipoDatoRowDeleted(Me, New TAuxTipoDatoRowChangeEvent(CType(e.Row,TAuxTipoDatoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TAuxTipoDatoRowDeletingEvent) Is Nothing) Then
                RaiseEvent TAuxTipoDatoRowDeleting(Me, New TAuxTipoDatoRowChangeEvent(CType(e.Row,TAuxTipoDatoRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTAuxTipoDatoRow(ByVal row As TAuxTipoDatoRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TAuxTipoDatoDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TomaDemandaDataTable
        Inherits Global.System.Data.TypedTableBase(Of TomaDemandaRow)
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columngtDotAnual As Global.System.Data.DataColumn
        
        Private columngtIndAlarma As Global.System.Data.DataColumn
        
        Private columngtNPrioridad As Global.System.Data.DataColumn
        
        Private columngtQAnualMensual As Global.System.Data.DataColumn
        
        Private columnpCoefConsumo As Global.System.Data.DataColumn
        
        Private columnpCoefRetorno As Global.System.Data.DataColumn
        
        Private columnpCotaToma As Global.System.Data.DataColumn
        
        Private columnpElemRetorno As Global.System.Data.DataColumn
        
        Private columnRKCoefRestr As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TomaDemanda"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property gtDotAnualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtDotAnual
            End Get
        End Property
        
        Public ReadOnly Property gtIndAlarmaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtIndAlarma
            End Get
        End Property
        
        Public ReadOnly Property gtNPrioridadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtNPrioridad
            End Get
        End Property
        
        Public ReadOnly Property gtQAnualMensualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtQAnualMensual
            End Get
        End Property
        
        Public ReadOnly Property pCoefConsumoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpCoefConsumo
            End Get
        End Property
        
        Public ReadOnly Property pCoefRetornoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpCoefRetorno
            End Get
        End Property
        
        Public ReadOnly Property pCotaTomaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpCotaToma
            End Get
        End Property
        
        Public ReadOnly Property pElemRetornoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpElemRetorno
            End Get
        End Property
        
        Public ReadOnly Property RKCoefRestrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRKCoefRestr
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TomaDemandaRow
            Get
                Return CType(Me.Rows(index),TomaDemandaRow)
            End Get
        End Property
        
        Public Event TomaDemandaRowChanging As TomaDemandaRowChangeEventHandler
        
        Public Event TomaDemandaRowChanged As TomaDemandaRowChangeEventHandler
        
        Public Event TomaDemandaRowDeleting As TomaDemandaRowChangeEventHandler
        
        Public Event TomaDemandaRowDeleted As TomaDemandaRowChangeEventHandler
        
        Public Function FindByCodElementoCodEscenario(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As TomaDemandaRow
            Return CType(Me.Rows.Find(New Object() {CodElemento, CodEscenario}),TomaDemandaRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TomaDemandaDataTable = CType(MyBase.Clone,TomaDemandaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TomaDemandaDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columngtDotAnual = MyBase.Columns("gtDotAnual")
            Me.columngtIndAlarma = MyBase.Columns("gtIndAlarma")
            Me.columngtNPrioridad = MyBase.Columns("gtNPrioridad")
            Me.columngtQAnualMensual = MyBase.Columns("gtQAnualMensual")
            Me.columnpCoefConsumo = MyBase.Columns("pCoefConsumo")
            Me.columnpCoefRetorno = MyBase.Columns("pCoefRetorno")
            Me.columnpCotaToma = MyBase.Columns("pCotaToma")
            Me.columnpElemRetorno = MyBase.Columns("pElemRetorno")
            Me.columnRKCoefRestr = MyBase.Columns("RKCoefRestr")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columngtDotAnual = New Global.System.Data.DataColumn("gtDotAnual", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtDotAnual)
            Me.columngtIndAlarma = New Global.System.Data.DataColumn("gtIndAlarma", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtIndAlarma)
            Me.columngtNPrioridad = New Global.System.Data.DataColumn("gtNPrioridad", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtNPrioridad)
            Me.columngtQAnualMensual = New Global.System.Data.DataColumn("gtQAnualMensual", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtQAnualMensual)
            Me.columnpCoefConsumo = New Global.System.Data.DataColumn("pCoefConsumo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpCoefConsumo)
            Me.columnpCoefRetorno = New Global.System.Data.DataColumn("pCoefRetorno", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpCoefRetorno)
            Me.columnpCotaToma = New Global.System.Data.DataColumn("pCotaToma", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpCotaToma)
            Me.columnpElemRetorno = New Global.System.Data.DataColumn("pElemRetorno", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpElemRetorno)
            Me.columnRKCoefRestr = New Global.System.Data.DataColumn("RKCoefRestr", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRKCoefRestr)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodElemento, Me.columnCodEscenario}, true))
            Me.columnCodElemento.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnRKCoefRestr.DefaultValue = CType(0,Double)
        End Sub
        
        Public Function NewTomaDemandaRow() As TomaDemandaRow
            Return CType(Me.NewRow,TomaDemandaRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TomaDemandaRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TomaDemandaRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TomaDemandaRowChangedEvent) Is Nothing) Then
                RaiseEvent TomaDemandaRowChanged(Me, New TomaDemandaRowChangeEvent(CType(e.Row,TomaDemandaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TomaDemandaRowChangingEvent) Is Nothing) Then
                RaiseEvent TomaDemandaRowChanging(Me, New TomaDemandaRowChangeEvent(CType(e.Row,TomaDemandaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TomaDemandaRowDeletedEvent) Is Nothing) Then
                RaiseEvent TomaDemandaRowDeleted(Me, New TomaDemandaRowChangeEvent(CType(e.Row,TomaDemandaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TomaDemandaRowDeletingEvent) Is Nothing) Then
                RaiseEvent TomaDemandaRowDeleting(Me, New TomaDemandaRowChangeEvent(CType(e.Row,TomaDemandaRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTomaDemandaRow(ByVal row As TomaDemandaRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TomaDemandaDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class EmbalsesDataTable
        Inherits Global.System.Data.TypedTableBase(Of EmbalsesRow)
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnaVInicial As Global.System.Data.DataColumn
        
        Private columnCTApoHMA As Global.System.Data.DataColumn
        
        Private columnCTEvaHMA As Global.System.Data.DataColumn
        
        Private columngtNPrioridad As Global.System.Data.DataColumn
        
        Private columnpAccElemInfilt As Global.System.Data.DataColumn
        
        Private columnpCodAcuifInfilt As Global.System.Data.DataColumn
        
        Private columnpInfCoefA As Global.System.Data.DataColumn
        
        Private columnpInfCoefB As Global.System.Data.DataColumn
        
        Private columnpInfCoefC As Global.System.Data.DataColumn
        
        Private columnpNVertidos As Global.System.Data.DataColumn
        
        Private columnpQMaxSueltas As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Embalses"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property aVInicialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaVInicial
            End Get
        End Property
        
        Public ReadOnly Property CTApoHMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCTApoHMA
            End Get
        End Property
        
        Public ReadOnly Property CTEvaHMAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCTEvaHMA
            End Get
        End Property
        
        Public ReadOnly Property gtNPrioridadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtNPrioridad
            End Get
        End Property
        
        Public ReadOnly Property pAccElemInfiltColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpAccElemInfilt
            End Get
        End Property
        
        Public ReadOnly Property pCodAcuifInfiltColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpCodAcuifInfilt
            End Get
        End Property
        
        Public ReadOnly Property pInfCoefAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpInfCoefA
            End Get
        End Property
        
        Public ReadOnly Property pInfCoefBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpInfCoefB
            End Get
        End Property
        
        Public ReadOnly Property pInfCoefCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpInfCoefC
            End Get
        End Property
        
        Public ReadOnly Property pNVertidosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpNVertidos
            End Get
        End Property
        
        Public ReadOnly Property pQMaxSueltasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpQMaxSueltas
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As EmbalsesRow
            Get
                Return CType(Me.Rows(index),EmbalsesRow)
            End Get
        End Property
        
        Public Event EmbalsesRowChanging As EmbalsesRowChangeEventHandler
        
        Public Event EmbalsesRowChanged As EmbalsesRowChangeEventHandler
        
        Public Event EmbalsesRowDeleting As EmbalsesRowChangeEventHandler
        
        Public Event EmbalsesRowDeleted As EmbalsesRowChangeEventHandler
        
        Public Function FindByCodElementoCodEscenario(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As EmbalsesRow
            Return CType(Me.Rows.Find(New Object() {CodElemento, CodEscenario}),EmbalsesRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EmbalsesDataTable = CType(MyBase.Clone,EmbalsesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EmbalsesDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnaVInicial = MyBase.Columns("aVInicial")
            Me.columnCTApoHMA = MyBase.Columns("CTApoHMA")
            Me.columngtNPrioridad = MyBase.Columns("gtNPrioridad")
            Me.columnpAccElemInfilt = MyBase.Columns("pAccElemInfilt")
            Me.columnpCodAcuifInfilt = MyBase.Columns("pCodAcuifInfilt")
            Me.columnpInfCoefA = MyBase.Columns("pInfCoefA")
            Me.columnpInfCoefB = MyBase.Columns("pInfCoefB")
            Me.columnpInfCoefC = MyBase.Columns("pInfCoefC")
            Me.columnpNVertidos = MyBase.Columns("pNVertidos")
            Me.columnpQMaxSueltas = MyBase.Columns("pQMaxSueltas")
            Me.columnCTEvaHMA = MyBase.Columns("CTEvaHMA")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnaVInicial = New Global.System.Data.DataColumn("aVInicial", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaVInicial)
            Me.columnCTApoHMA = New Global.System.Data.DataColumn("CTApoHMA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCTApoHMA)
            Me.columngtNPrioridad = New Global.System.Data.DataColumn("gtNPrioridad", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtNPrioridad)
            Me.columnpAccElemInfilt = New Global.System.Data.DataColumn("pAccElemInfilt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpAccElemInfilt)
            Me.columnpCodAcuifInfilt = New Global.System.Data.DataColumn("pCodAcuifInfilt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpCodAcuifInfilt)
            Me.columnpInfCoefA = New Global.System.Data.DataColumn("pInfCoefA", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpInfCoefA)
            Me.columnpInfCoefB = New Global.System.Data.DataColumn("pInfCoefB", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpInfCoefB)
            Me.columnpInfCoefC = New Global.System.Data.DataColumn("pInfCoefC", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpInfCoefC)
            Me.columnpNVertidos = New Global.System.Data.DataColumn("pNVertidos", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpNVertidos)
            Me.columnpQMaxSueltas = New Global.System.Data.DataColumn("pQMaxSueltas", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpQMaxSueltas)
            Me.columnCTEvaHMA = New Global.System.Data.DataColumn("CTEvaHMA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCTEvaHMA)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodElemento, Me.columnCodEscenario}, true))
            Me.columnCodElemento.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewEmbalsesRow() As EmbalsesRow
            Return CType(Me.NewRow,EmbalsesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmbalsesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmbalsesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EmbalsesRowChangedEvent) Is Nothing) Then
                RaiseEvent EmbalsesRowChanged(Me, New EmbalsesRowChangeEvent(CType(e.Row,EmbalsesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EmbalsesRowChangingEvent) Is Nothing) Then
                RaiseEvent EmbalsesRowChanging(Me, New EmbalsesRowChangeEvent(CType(e.Row,EmbalsesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EmbalsesRowDeletedEvent) Is Nothing) Then
                RaiseEvent EmbalsesRowDeleted(Me, New EmbalsesRowChangeEvent(CType(e.Row,EmbalsesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EmbalsesRowDeletingEvent) Is Nothing) Then
                RaiseEvent EmbalsesRowDeleting(Me, New EmbalsesRowChangeEvent(CType(e.Row,EmbalsesRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveEmbalsesRow(ByVal row As EmbalsesRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "EmbalsesDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AcuiferosDataTable
        Inherits Global.System.Data.TypedTableBase(Of AcuiferosRow)
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnpAlfa As Global.System.Data.DataColumn
        
        Private columnaVInicial As Global.System.Data.DataColumn
        
        Private columngtValUmbPC As Global.System.Data.DataColumn
        
        Private columngtContBombeos As Global.System.Data.DataColumn
        
        Private columnAlfaRio As Global.System.Data.DataColumn
        
        Private columnVolA_3n As Global.System.Data.DataColumn
        
        Private columnVolB_3n As Global.System.Data.DataColumn
        
        Private columncS_rect As Global.System.Data.DataColumn
        
        Private columnTx_rect As Global.System.Data.DataColumn
        
        Private columnTy_rect As Global.System.Data.DataColumn
        
        Private columnLx_rect As Global.System.Data.DataColumn
        
        Private columnLy_rect As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Acuiferos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property pAlfaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpAlfa
            End Get
        End Property
        
        Public ReadOnly Property aVInicialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaVInicial
            End Get
        End Property
        
        Public ReadOnly Property gtValUmbPCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtValUmbPC
            End Get
        End Property
        
        Public ReadOnly Property gtContBombeosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtContBombeos
            End Get
        End Property
        
        Public ReadOnly Property AlfaRioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlfaRio
            End Get
        End Property
        
        Public ReadOnly Property VolA_3nColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolA_3n
            End Get
        End Property
        
        Public ReadOnly Property VolB_3nColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolB_3n
            End Get
        End Property
        
        Public ReadOnly Property cS_rectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncS_rect
            End Get
        End Property
        
        Public ReadOnly Property Tx_rectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTx_rect
            End Get
        End Property
        
        Public ReadOnly Property Ty_rectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTy_rect
            End Get
        End Property
        
        Public ReadOnly Property Lx_rectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLx_rect
            End Get
        End Property
        
        Public ReadOnly Property Ly_rectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLy_rect
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As AcuiferosRow
            Get
                Return CType(Me.Rows(index),AcuiferosRow)
            End Get
        End Property
        
        Public Event AcuiferosRowChanging As AcuiferosRowChangeEventHandler
        
        Public Event AcuiferosRowChanged As AcuiferosRowChangeEventHandler
        
        Public Event AcuiferosRowDeleting As AcuiferosRowChangeEventHandler
        
        Public Event AcuiferosRowDeleted As AcuiferosRowChangeEventHandler
        
        Public Function FindByCodElementoCodEscenario(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As AcuiferosRow
            Return CType(Me.Rows.Find(New Object() {CodElemento, CodEscenario}),AcuiferosRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AcuiferosDataTable = CType(MyBase.Clone,AcuiferosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AcuiferosDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnpAlfa = MyBase.Columns("pAlfa")
            Me.columnaVInicial = MyBase.Columns("aVInicial")
            Me.columngtValUmbPC = MyBase.Columns("gtValUmbPC")
            Me.columngtContBombeos = MyBase.Columns("gtContBombeos")
            Me.columnAlfaRio = MyBase.Columns("AlfaRio")
            Me.columnVolA_3n = MyBase.Columns("VolA_3n")
            Me.columnVolB_3n = MyBase.Columns("VolB_3n")
            Me.columncS_rect = MyBase.Columns("cS_rect")
            Me.columnTx_rect = MyBase.Columns("Tx_rect")
            Me.columnTy_rect = MyBase.Columns("Ty_rect")
            Me.columnLx_rect = MyBase.Columns("Lx_rect")
            Me.columnLy_rect = MyBase.Columns("Ly_rect")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnpAlfa = New Global.System.Data.DataColumn("pAlfa", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpAlfa)
            Me.columnaVInicial = New Global.System.Data.DataColumn("aVInicial", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaVInicial)
            Me.columngtValUmbPC = New Global.System.Data.DataColumn("gtValUmbPC", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtValUmbPC)
            Me.columngtContBombeos = New Global.System.Data.DataColumn("gtContBombeos", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtContBombeos)
            Me.columnAlfaRio = New Global.System.Data.DataColumn("AlfaRio", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlfaRio)
            Me.columnVolA_3n = New Global.System.Data.DataColumn("VolA_3n", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolA_3n)
            Me.columnVolB_3n = New Global.System.Data.DataColumn("VolB_3n", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolB_3n)
            Me.columncS_rect = New Global.System.Data.DataColumn("cS_rect", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncS_rect)
            Me.columnTx_rect = New Global.System.Data.DataColumn("Tx_rect", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTx_rect)
            Me.columnTy_rect = New Global.System.Data.DataColumn("Ty_rect", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTy_rect)
            Me.columnLx_rect = New Global.System.Data.DataColumn("Lx_rect", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLx_rect)
            Me.columnLy_rect = New Global.System.Data.DataColumn("Ly_rect", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLy_rect)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodElemento, Me.columnCodEscenario}, true))
            Me.columnCodElemento.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewAcuiferosRow() As AcuiferosRow
            Return CType(Me.NewRow,AcuiferosRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AcuiferosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AcuiferosRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AcuiferosRowChangedEvent) Is Nothing) Then
                RaiseEvent AcuiferosRowChanged(Me, New AcuiferosRowChangeEvent(CType(e.Row,AcuiferosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AcuiferosRowChangingEvent) Is Nothing) Then
                RaiseEvent AcuiferosRowChanging(Me, New AcuiferosRowChangeEvent(CType(e.Row,AcuiferosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AcuiferosRowDeletedEvent) Is Nothing) Then
                RaiseEvent AcuiferosRowDeleted(Me, New AcuiferosRowChangeEvent(CType(e.Row,AcuiferosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AcuiferosRowDeletingEvent) Is Nothing) Then
                RaiseEvent AcuiferosRowDeleting(Me, New AcuiferosRowChangeEvent(CType(e.Row,AcuiferosRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveAcuiferosRow(ByVal row As AcuiferosRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "AcuiferosDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ConduccionesDataTable
        Inherits Global.System.Data.TypedTableBase(Of ConduccionesRow)
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnpCodAcuifInfilt As Global.System.Data.DataColumn
        
        Private columngtIndAlarma As Global.System.Data.DataColumn
        
        Private columnpCotaEntrada As Global.System.Data.DataColumn
        
        Private columnpCotaSalida As Global.System.Data.DataColumn
        
        Private columnpInfCoefA As Global.System.Data.DataColumn
        
        Private columnpInfCoefB As Global.System.Data.DataColumn
        
        Private columnpInfCoefC As Global.System.Data.DataColumn
        
        Private columncoefRepConAcu As Global.System.Data.DataColumn
        
        Private columngtCosteFlujo As Global.System.Data.DataColumn
        
        Private columnpAccElemInfilt As Global.System.Data.DataColumn
        
        Private columngtPriQMin As Global.System.Data.DataColumn
        
        Private columngtVMaxAnual As Global.System.Data.DataColumn
        
        Private columnpParControl As Global.System.Data.DataColumn
        
        Private columngtIndCosteFlujo As Global.System.Data.DataColumn
        
        Private columngtAccIndA As Global.System.Data.DataColumn
        
        Private columnaNivelFallo As Global.System.Data.DataColumn
        
        Private columnOP_N1 As Global.System.Data.DataColumn
        
        Private columnOP_N2 As Global.System.Data.DataColumn
        
        Private columnOP_N3 As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Conducciones"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property pCodAcuifInfiltColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpCodAcuifInfilt
            End Get
        End Property
        
        Public ReadOnly Property gtIndAlarmaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtIndAlarma
            End Get
        End Property
        
        Public ReadOnly Property pCotaEntradaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpCotaEntrada
            End Get
        End Property
        
        Public ReadOnly Property pCotaSalidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpCotaSalida
            End Get
        End Property
        
        Public ReadOnly Property pInfCoefAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpInfCoefA
            End Get
        End Property
        
        Public ReadOnly Property pInfCoefBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpInfCoefB
            End Get
        End Property
        
        Public ReadOnly Property pInfCoefCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpInfCoefC
            End Get
        End Property
        
        Public ReadOnly Property coefRepConAcuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncoefRepConAcu
            End Get
        End Property
        
        Public ReadOnly Property gtCosteFlujoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtCosteFlujo
            End Get
        End Property
        
        Public ReadOnly Property pAccElemInfiltColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpAccElemInfilt
            End Get
        End Property
        
        Public ReadOnly Property gtPriQMinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtPriQMin
            End Get
        End Property
        
        Public ReadOnly Property gtVMaxAnualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtVMaxAnual
            End Get
        End Property
        
        Public ReadOnly Property pParControlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpParControl
            End Get
        End Property
        
        Public ReadOnly Property gtIndCosteFlujoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtIndCosteFlujo
            End Get
        End Property
        
        Public ReadOnly Property gtAccIndAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtAccIndA
            End Get
        End Property
        
        Public ReadOnly Property aNivelFalloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaNivelFallo
            End Get
        End Property
        
        Public ReadOnly Property OP_N1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOP_N1
            End Get
        End Property
        
        Public ReadOnly Property OP_N2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOP_N2
            End Get
        End Property
        
        Public ReadOnly Property OP_N3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOP_N3
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As ConduccionesRow
            Get
                Return CType(Me.Rows(index),ConduccionesRow)
            End Get
        End Property
        
        Public Event ConduccionesRowChanging As ConduccionesRowChangeEventHandler
        
        Public Event ConduccionesRowChanged As ConduccionesRowChangeEventHandler
        
        Public Event ConduccionesRowDeleting As ConduccionesRowChangeEventHandler
        
        Public Event ConduccionesRowDeleted As ConduccionesRowChangeEventHandler
        
        Public Function FindByCodElementoCodEscenario(ByVal CodElemento As Integer, ByVal CodEscenario As Integer) As ConduccionesRow
            Return CType(Me.Rows.Find(New Object() {CodElemento, CodEscenario}),ConduccionesRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ConduccionesDataTable = CType(MyBase.Clone,ConduccionesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ConduccionesDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnpCodAcuifInfilt = MyBase.Columns("pCodAcuifInfilt")
            Me.columngtIndAlarma = MyBase.Columns("gtIndAlarma")
            Me.columnpCotaEntrada = MyBase.Columns("pCotaEntrada")
            Me.columnpCotaSalida = MyBase.Columns("pCotaSalida")
            Me.columnpInfCoefA = MyBase.Columns("pInfCoefA")
            Me.columnpInfCoefB = MyBase.Columns("pInfCoefB")
            Me.columnpInfCoefC = MyBase.Columns("pInfCoefC")
            Me.columncoefRepConAcu = MyBase.Columns("coefRepConAcu")
            Me.columngtCosteFlujo = MyBase.Columns("gtCosteFlujo")
            Me.columnpAccElemInfilt = MyBase.Columns("pAccElemInfilt")
            Me.columngtPriQMin = MyBase.Columns("gtPriQMin")
            Me.columngtVMaxAnual = MyBase.Columns("gtVMaxAnual")
            Me.columnpParControl = MyBase.Columns("pParControl")
            Me.columngtIndCosteFlujo = MyBase.Columns("gtIndCosteFlujo")
            Me.columngtAccIndA = MyBase.Columns("gtAccIndA")
            Me.columnaNivelFallo = MyBase.Columns("aNivelFallo")
            Me.columnOP_N1 = MyBase.Columns("OP_N1")
            Me.columnOP_N2 = MyBase.Columns("OP_N2")
            Me.columnOP_N3 = MyBase.Columns("OP_N3")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnpCodAcuifInfilt = New Global.System.Data.DataColumn("pCodAcuifInfilt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpCodAcuifInfilt)
            Me.columngtIndAlarma = New Global.System.Data.DataColumn("gtIndAlarma", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtIndAlarma)
            Me.columnpCotaEntrada = New Global.System.Data.DataColumn("pCotaEntrada", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpCotaEntrada)
            Me.columnpCotaSalida = New Global.System.Data.DataColumn("pCotaSalida", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpCotaSalida)
            Me.columnpInfCoefA = New Global.System.Data.DataColumn("pInfCoefA", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpInfCoefA)
            Me.columnpInfCoefB = New Global.System.Data.DataColumn("pInfCoefB", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpInfCoefB)
            Me.columnpInfCoefC = New Global.System.Data.DataColumn("pInfCoefC", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpInfCoefC)
            Me.columncoefRepConAcu = New Global.System.Data.DataColumn("coefRepConAcu", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncoefRepConAcu)
            Me.columngtCosteFlujo = New Global.System.Data.DataColumn("gtCosteFlujo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtCosteFlujo)
            Me.columnpAccElemInfilt = New Global.System.Data.DataColumn("pAccElemInfilt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpAccElemInfilt)
            Me.columngtPriQMin = New Global.System.Data.DataColumn("gtPriQMin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtPriQMin)
            Me.columngtVMaxAnual = New Global.System.Data.DataColumn("gtVMaxAnual", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtVMaxAnual)
            Me.columnpParControl = New Global.System.Data.DataColumn("pParControl", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpParControl)
            Me.columngtIndCosteFlujo = New Global.System.Data.DataColumn("gtIndCosteFlujo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtIndCosteFlujo)
            Me.columngtAccIndA = New Global.System.Data.DataColumn("gtAccIndA", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtAccIndA)
            Me.columnaNivelFallo = New Global.System.Data.DataColumn("aNivelFallo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaNivelFallo)
            Me.columnOP_N1 = New Global.System.Data.DataColumn("OP_N1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOP_N1)
            Me.columnOP_N2 = New Global.System.Data.DataColumn("OP_N2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOP_N2)
            Me.columnOP_N3 = New Global.System.Data.DataColumn("OP_N3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOP_N3)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodElemento, Me.columnCodEscenario}, true))
            Me.columnCodElemento.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewConduccionesRow() As ConduccionesRow
            Return CType(Me.NewRow,ConduccionesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ConduccionesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ConduccionesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ConduccionesRowChangedEvent) Is Nothing) Then
                RaiseEvent ConduccionesRowChanged(Me, New ConduccionesRowChangeEvent(CType(e.Row,ConduccionesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ConduccionesRowChangingEvent) Is Nothing) Then
                RaiseEvent ConduccionesRowChanging(Me, New ConduccionesRowChangeEvent(CType(e.Row,ConduccionesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ConduccionesRowDeletedEvent) Is Nothing) Then
                RaiseEvent ConduccionesRowDeleted(Me, New ConduccionesRowChangeEvent(CType(e.Row,ConduccionesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ConduccionesRowDeletingEvent) Is Nothing) Then
                RaiseEvent ConduccionesRowDeleting(Me, New ConduccionesRowChangeEvent(CType(e.Row,ConduccionesRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveConduccionesRow(ByVal row As ConduccionesRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "ConduccionesDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AportacionArchivoDataTable
        Inherits Global.System.Data.TypedTableBase(Of AportacionArchivoRow)
        
        Private columnCodDato As Global.System.Data.DataColumn
        
        Private columnColumna As Global.System.Data.DataColumn
        
        Private columnTitulo As Global.System.Data.DataColumn
        
        Private columnTipoDato As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AportacionArchivo"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodDatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDato
            End Get
        End Property
        
        Public ReadOnly Property ColumnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumna
            End Get
        End Property
        
        Public ReadOnly Property TituloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitulo
            End Get
        End Property
        
        Public ReadOnly Property TipoDatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDato
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As AportacionArchivoRow
            Get
                Return CType(Me.Rows(index),AportacionArchivoRow)
            End Get
        End Property
        
        Public Event AportacionArchivoRowChanging As AportacionArchivoRowChangeEventHandler
        
        Public Event AportacionArchivoRowChanged As AportacionArchivoRowChangeEventHandler
        
        Public Event AportacionArchivoRowDeleting As AportacionArchivoRowChangeEventHandler
        
        Public Event AportacionArchivoRowDeleted As AportacionArchivoRowChangeEventHandler
        
        Public Function FindByCodEscenarioCodDatoTipoDato(ByVal CodEscenario As Integer, ByVal CodDato As Integer, ByVal TipoDato As Integer) As AportacionArchivoRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodDato, TipoDato}),AportacionArchivoRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AportacionArchivoDataTable = CType(MyBase.Clone,AportacionArchivoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AportacionArchivoDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodDato = MyBase.Columns("CodDato")
            Me.columnColumna = MyBase.Columns("Columna")
            Me.columnTitulo = MyBase.Columns("Titulo")
            Me.columnTipoDato = MyBase.Columns("TipoDato")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodDato = New Global.System.Data.DataColumn("CodDato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDato)
            Me.columnColumna = New Global.System.Data.DataColumn("Columna", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumna)
            Me.columnTitulo = New Global.System.Data.DataColumn("Titulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitulo)
            Me.columnTipoDato = New Global.System.Data.DataColumn("TipoDato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDato)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodDato, Me.columnTipoDato}, true))
            Me.columnCodDato.AllowDBNull = false
            Me.columnTitulo.MaxLength = 255
            Me.columnTipoDato.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewAportacionArchivoRow() As AportacionArchivoRow
            Return CType(Me.NewRow,AportacionArchivoRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AportacionArchivoRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AportacionArchivoRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AportacionArchivoRowChangedEvent) Is Nothing) Then
                RaiseEvent AportacionArchivoRowChanged(Me, New AportacionArchivoRowChangeEvent(CType(e.Row,AportacionArchivoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AportacionArchivoRowChangingEvent) Is Nothing) Then
                RaiseEvent AportacionArchivoRowChanging(Me, New AportacionArchivoRowChangeEvent(CType(e.Row,AportacionArchivoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AportacionArchivoRowDeletedEvent) Is Nothing) Then
                RaiseEvent AportacionArchivoRowDeleted(Me, New AportacionArchivoRowChangeEvent(CType(e.Row,AportacionArchivoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AportacionArchivoRowDeletingEvent) Is Nothing) Then
                RaiseEvent AportacionArchivoRowDeleting(Me, New AportacionArchivoRowChangeEvent(CType(e.Row,AportacionArchivoRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveAportacionArchivoRow(ByVal row As AportacionArchivoRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "AportacionArchivoDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AcuifAutovaloresDataTable
        Inherits Global.System.Data.TypedTableBase(Of AcuifAutovaloresRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnIndiceAutovalor As Global.System.Data.DataColumn
        
        Private columnValor As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AcuifAutovalores"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property IndiceAutovalorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndiceAutovalor
            End Get
        End Property
        
        Public ReadOnly Property ValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As AcuifAutovaloresRow
            Get
                Return CType(Me.Rows(index),AcuifAutovaloresRow)
            End Get
        End Property
        
        Public Event AcuifAutovaloresRowChanging As AcuifAutovaloresRowChangeEventHandler
        
        Public Event AcuifAutovaloresRowChanged As AcuifAutovaloresRowChangeEventHandler
        
        Public Event AcuifAutovaloresRowDeleting As AcuifAutovaloresRowChangeEventHandler
        
        Public Event AcuifAutovaloresRowDeleted As AcuifAutovaloresRowChangeEventHandler
        
        Public Overloads Sub AddAcuifAutovaloresRow(ByVal row As AcuifAutovaloresRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddAcuifAutovaloresRow( _
                    ByVal CodEscenario As Integer,  _
                    ByVal CodElemento As Integer,  _
                    ByVal IndiceAutovalor As Integer,  _
                    ByVal Valor As Single) As AcuifAutovaloresRow
            Dim rowAcuifAutovaloresRow As AcuifAutovaloresRow = CType(Me.NewRow,AcuifAutovaloresRow)
            Dim columnValuesArray() As Object = New Object() {CodEscenario, CodElemento, IndiceAutovalor, Valor}
            rowAcuifAutovaloresRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAcuifAutovaloresRow)
            Return rowAcuifAutovaloresRow
        End Function
        
        Public Function FindByCodEscenarioCodElementoIndiceAutovalor(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal IndiceAutovalor As Integer) As AcuifAutovaloresRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodElemento, IndiceAutovalor}),AcuifAutovaloresRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AcuifAutovaloresDataTable = CType(MyBase.Clone,AcuifAutovaloresDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AcuifAutovaloresDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnIndiceAutovalor = MyBase.Columns("IndiceAutovalor")
            Me.columnValor = MyBase.Columns("Valor")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnIndiceAutovalor = New Global.System.Data.DataColumn("IndiceAutovalor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndiceAutovalor)
            Me.columnValor = New Global.System.Data.DataColumn("Valor", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodElemento, Me.columnIndiceAutovalor}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodElemento.AllowDBNull = false
            Me.columnIndiceAutovalor.AllowDBNull = false
        End Sub
        
        Public Function NewAcuifAutovaloresRow() As AcuifAutovaloresRow
            Return CType(Me.NewRow,AcuifAutovaloresRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AcuifAutovaloresRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AcuifAutovaloresRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AcuifAutovaloresRowChangedEvent) Is Nothing) Then
                RaiseEvent AcuifAutovaloresRowChanged(Me, New AcuifAutovaloresRowChangeEvent(CType(e.Row,AcuifAutovaloresRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AcuifAutovaloresRowChangingEvent) Is Nothing) Then
                RaiseEvent AcuifAutovaloresRowChanging(Me, New AcuifAutovaloresRowChangeEvent(CType(e.Row,AcuifAutovaloresRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AcuifAutovaloresRowDeletedEvent) Is Nothing) Then
                RaiseEvent AcuifAutovaloresRowDeleted(Me, New AcuifAutovaloresRowChangeEvent(CType(e.Row,AcuifAutovaloresRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AcuifAutovaloresRowDeletingEvent) Is Nothing) Then
                RaiseEvent AcuifAutovaloresRowDeleting(Me, New AcuifAutovaloresRowChangeEvent(CType(e.Row,AcuifAutovaloresRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveAcuifAutovaloresRow(ByVal row As AcuifAutovaloresRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "AcuifAutovaloresDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AcuifEstadoInicialDataTable
        Inherits Global.System.Data.TypedTableBase(Of AcuifEstadoInicialRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnIndiceAutovalor As Global.System.Data.DataColumn
        
        Private columnValor As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AcuifEstadoInicial"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property IndiceAutovalorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndiceAutovalor
            End Get
        End Property
        
        Public ReadOnly Property ValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As AcuifEstadoInicialRow
            Get
                Return CType(Me.Rows(index),AcuifEstadoInicialRow)
            End Get
        End Property
        
        Public Event AcuifEstadoInicialRowChanging As AcuifEstadoInicialRowChangeEventHandler
        
        Public Event AcuifEstadoInicialRowChanged As AcuifEstadoInicialRowChangeEventHandler
        
        Public Event AcuifEstadoInicialRowDeleting As AcuifEstadoInicialRowChangeEventHandler
        
        Public Event AcuifEstadoInicialRowDeleted As AcuifEstadoInicialRowChangeEventHandler
        
        Public Overloads Sub AddAcuifEstadoInicialRow(ByVal row As AcuifEstadoInicialRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddAcuifEstadoInicialRow( _
                    ByVal CodEscenario As Integer,  _
                    ByVal CodElemento As Integer,  _
                    ByVal IndiceAutovalor As Integer,  _
                    ByVal Valor As Single) As AcuifEstadoInicialRow
            Dim rowAcuifEstadoInicialRow As AcuifEstadoInicialRow = CType(Me.NewRow,AcuifEstadoInicialRow)
            Dim columnValuesArray() As Object = New Object() {CodEscenario, CodElemento, IndiceAutovalor, Valor}
            rowAcuifEstadoInicialRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAcuifEstadoInicialRow)
            Return rowAcuifEstadoInicialRow
        End Function
        
        Public Function FindByCodEscenarioCodElementoIndiceAutovalor(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal IndiceAutovalor As Integer) As AcuifEstadoInicialRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodElemento, IndiceAutovalor}),AcuifEstadoInicialRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AcuifEstadoInicialDataTable = CType(MyBase.Clone,AcuifEstadoInicialDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AcuifEstadoInicialDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnIndiceAutovalor = MyBase.Columns("IndiceAutovalor")
            Me.columnValor = MyBase.Columns("Valor")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnIndiceAutovalor = New Global.System.Data.DataColumn("IndiceAutovalor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndiceAutovalor)
            Me.columnValor = New Global.System.Data.DataColumn("Valor", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodElemento, Me.columnIndiceAutovalor}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodElemento.AllowDBNull = false
            Me.columnIndiceAutovalor.AllowDBNull = false
        End Sub
        
        Public Function NewAcuifEstadoInicialRow() As AcuifEstadoInicialRow
            Return CType(Me.NewRow,AcuifEstadoInicialRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AcuifEstadoInicialRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AcuifEstadoInicialRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AcuifEstadoInicialRowChangedEvent) Is Nothing) Then
                RaiseEvent AcuifEstadoInicialRowChanged(Me, New AcuifEstadoInicialRowChangeEvent(CType(e.Row,AcuifEstadoInicialRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AcuifEstadoInicialRowChangingEvent) Is Nothing) Then
                RaiseEvent AcuifEstadoInicialRowChanging(Me, New AcuifEstadoInicialRowChangeEvent(CType(e.Row,AcuifEstadoInicialRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AcuifEstadoInicialRowDeletedEvent) Is Nothing) Then
                RaiseEvent AcuifEstadoInicialRowDeleted(Me, New AcuifEstadoInicialRowChangeEvent(CType(e.Row,AcuifEstadoInicialRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AcuifEstadoInicialRowDeletingEvent) Is Nothing) Then
                RaiseEvent AcuifEstadoInicialRowDeleting(Me, New AcuifEstadoInicialRowChangeEvent(CType(e.Row,AcuifEstadoInicialRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveAcuifEstadoInicialRow(ByVal row As AcuifEstadoInicialRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "AcuifEstadoInicialDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_ctmt1ordenDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_ctmt1ordenRow)
        
        Private columngtCodOrigen As Global.System.Data.DataColumn
        
        Private columncodCtte As Global.System.Data.DataColumn
        
        Private columnctteDegradacion As Global.System.Data.DataColumn
        
        Private columnvelocSediment As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_ctmt1orden"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property gtCodOrigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtCodOrigen
            End Get
        End Property
        
        Public ReadOnly Property codCtteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodCtte
            End Get
        End Property
        
        Public ReadOnly Property ctteDegradacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnctteDegradacion
            End Get
        End Property
        
        Public ReadOnly Property velocSedimentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvelocSediment
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_ctmt1ordenRow
            Get
                Return CType(Me.Rows(index),MC_ctmt1ordenRow)
            End Get
        End Property
        
        Public Event MC_ctmt1ordenRowChanging As MC_ctmt1ordenRowChangeEventHandler
        
        Public Event MC_ctmt1ordenRowChanged As MC_ctmt1ordenRowChangeEventHandler
        
        Public Event MC_ctmt1ordenRowDeleting As MC_ctmt1ordenRowChangeEventHandler
        
        Public Event MC_ctmt1ordenRowDeleted As MC_ctmt1ordenRowChangeEventHandler
        
        Public Function FindByCodEscenariogtCodOrigencodCtte(ByVal CodEscenario As Integer, ByVal gtCodOrigen As Integer, ByVal codCtte As Integer) As MC_ctmt1ordenRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, gtCodOrigen, codCtte}),MC_ctmt1ordenRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_ctmt1ordenDataTable = CType(MyBase.Clone,MC_ctmt1ordenDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_ctmt1ordenDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columngtCodOrigen = MyBase.Columns("gtCodOrigen")
            Me.columncodCtte = MyBase.Columns("codCtte")
            Me.columnctteDegradacion = MyBase.Columns("ctteDegradacion")
            Me.columnvelocSediment = MyBase.Columns("velocSediment")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
        End Sub
        
        Private Sub InitClass()
            Me.columngtCodOrigen = New Global.System.Data.DataColumn("gtCodOrigen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtCodOrigen)
            Me.columncodCtte = New Global.System.Data.DataColumn("codCtte", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodCtte)
            Me.columnctteDegradacion = New Global.System.Data.DataColumn("ctteDegradacion", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnctteDegradacion)
            Me.columnvelocSediment = New Global.System.Data.DataColumn("velocSediment", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvelocSediment)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columngtCodOrigen, Me.columncodCtte}, true))
            Me.columngtCodOrigen.AllowDBNull = false
            Me.columncodCtte.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewMC_ctmt1ordenRow() As MC_ctmt1ordenRow
            Return CType(Me.NewRow,MC_ctmt1ordenRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_ctmt1ordenRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_ctmt1ordenRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_ctmt1ordenRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_ctmt1ordenRowChanged(Me, New MC_ctmt1ordenRowChangeEvent(CType(e.Row,MC_ctmt1ordenRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_ctmt1ordenRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_ctmt1ordenRowChanging(Me, New MC_ctmt1ordenRowChangeEvent(CType(e.Row,MC_ctmt1ordenRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_ctmt1ordenRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_ctmt1ordenRowDeleted(Me, New MC_ctmt1ordenRowChangeEvent(CType(e.Row,MC_ctmt1ordenRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_ctmt1ordenRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_ctmt1ordenRowDeleting(Me, New MC_ctmt1ordenRowChangeEvent(CType(e.Row,MC_ctmt1ordenRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_ctmt1ordenRow(ByVal row As MC_ctmt1ordenRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_ctmt1ordenDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_curvasModulacionDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_curvasModulacionRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnNomCurva As Global.System.Data.DataColumn
        
        Private columnene As Global.System.Data.DataColumn
        
        Private columnfeb As Global.System.Data.DataColumn
        
        Private columnmar As Global.System.Data.DataColumn
        
        Private columnabr As Global.System.Data.DataColumn
        
        Private columnmay As Global.System.Data.DataColumn
        
        Private columnjun As Global.System.Data.DataColumn
        
        Private columnjul As Global.System.Data.DataColumn
        
        Private columnago As Global.System.Data.DataColumn
        
        Private columnsep As Global.System.Data.DataColumn
        
        Private columnoct As Global.System.Data.DataColumn
        
        Private columnnov As Global.System.Data.DataColumn
        
        Private columndic As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_curvasModulacion"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property NomCurvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomCurva
            End Get
        End Property
        
        Public ReadOnly Property eneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnene
            End Get
        End Property
        
        Public ReadOnly Property febColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfeb
            End Get
        End Property
        
        Public ReadOnly Property marColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmar
            End Get
        End Property
        
        Public ReadOnly Property abrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnabr
            End Get
        End Property
        
        Public ReadOnly Property mayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmay
            End Get
        End Property
        
        Public ReadOnly Property junColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjun
            End Get
        End Property
        
        Public ReadOnly Property julColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjul
            End Get
        End Property
        
        Public ReadOnly Property agoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnago
            End Get
        End Property
        
        Public ReadOnly Property sepColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsep
            End Get
        End Property
        
        Public ReadOnly Property octColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoct
            End Get
        End Property
        
        Public ReadOnly Property novColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnov
            End Get
        End Property
        
        Public ReadOnly Property dicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndic
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_curvasModulacionRow
            Get
                Return CType(Me.Rows(index),MC_curvasModulacionRow)
            End Get
        End Property
        
        Public Event MC_curvasModulacionRowChanging As MC_curvasModulacionRowChangeEventHandler
        
        Public Event MC_curvasModulacionRowChanged As MC_curvasModulacionRowChangeEventHandler
        
        Public Event MC_curvasModulacionRowDeleting As MC_curvasModulacionRowChangeEventHandler
        
        Public Event MC_curvasModulacionRowDeleted As MC_curvasModulacionRowChangeEventHandler
        
        Public Function FindByid(ByVal id As Integer) As MC_curvasModulacionRow
            Return CType(Me.Rows.Find(New Object() {id}),MC_curvasModulacionRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_curvasModulacionDataTable = CType(MyBase.Clone,MC_curvasModulacionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_curvasModulacionDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnNomCurva = MyBase.Columns("NomCurva")
            Me.columnene = MyBase.Columns("ene")
            Me.columnfeb = MyBase.Columns("feb")
            Me.columnmar = MyBase.Columns("mar")
            Me.columnabr = MyBase.Columns("abr")
            Me.columnmay = MyBase.Columns("may")
            Me.columnjun = MyBase.Columns("jun")
            Me.columnjul = MyBase.Columns("jul")
            Me.columnago = MyBase.Columns("ago")
            Me.columnsep = MyBase.Columns("sep")
            Me.columnoct = MyBase.Columns("oct")
            Me.columnnov = MyBase.Columns("nov")
            Me.columndic = MyBase.Columns("dic")
        End Sub
        
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnNomCurva = New Global.System.Data.DataColumn("NomCurva", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomCurva)
            Me.columnene = New Global.System.Data.DataColumn("ene", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnene)
            Me.columnfeb = New Global.System.Data.DataColumn("feb", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfeb)
            Me.columnmar = New Global.System.Data.DataColumn("mar", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmar)
            Me.columnabr = New Global.System.Data.DataColumn("abr", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnabr)
            Me.columnmay = New Global.System.Data.DataColumn("may", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmay)
            Me.columnjun = New Global.System.Data.DataColumn("jun", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjun)
            Me.columnjul = New Global.System.Data.DataColumn("jul", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjul)
            Me.columnago = New Global.System.Data.DataColumn("ago", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnago)
            Me.columnsep = New Global.System.Data.DataColumn("sep", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsep)
            Me.columnoct = New Global.System.Data.DataColumn("oct", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoct)
            Me.columnnov = New Global.System.Data.DataColumn("nov", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnov)
            Me.columndic = New Global.System.Data.DataColumn("dic", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndic)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columnid.AllowDBNull = false
            Me.columnid.Unique = true
            Me.columnNomCurva.MaxLength = 50
        End Sub
        
        Public Function NewMC_curvasModulacionRow() As MC_curvasModulacionRow
            Return CType(Me.NewRow,MC_curvasModulacionRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_curvasModulacionRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_curvasModulacionRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_curvasModulacionRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_curvasModulacionRowChanged(Me, New MC_curvasModulacionRowChangeEvent(CType(e.Row,MC_curvasModulacionRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_curvasModulacionRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_curvasModulacionRowChanging(Me, New MC_curvasModulacionRowChangeEvent(CType(e.Row,MC_curvasModulacionRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_curvasModulacionRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_curvasModulacionRowDeleted(Me, New MC_curvasModulacionRowChangeEvent(CType(e.Row,MC_curvasModulacionRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_curvasModulacionRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_curvasModulacionRowDeleting(Me, New MC_curvasModulacionRowChangeEvent(CType(e.Row,MC_curvasModulacionRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_curvasModulacionRow(ByVal row As MC_curvasModulacionRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_curvasModulacionDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_DatosGeneralesDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_DatosGeneralesRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnTitulo1 As Global.System.Data.DataColumn
        
        Private columnTitulo2 As Global.System.Data.DataColumn
        
        Private columnIdModelo As Global.System.Data.DataColumn
        
        Private columnModTemper As Global.System.Data.DataColumn
        
        Private columnModOD As Global.System.Data.DataColumn
        
        Private columnModNitrogeno As Global.System.Data.DataColumn
        
        Private columnModFito As Global.System.Data.DataColumn
        
        Private columnModContArbitrarios As Global.System.Data.DataColumn
        
        Private columnNumToxicos As Global.System.Data.DataColumn
        
        Private columnMetodoTemp As Global.System.Data.DataColumn
        
        Private columnArchAport As Global.System.Data.DataColumn
        
        Private columnArchResul As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_DatosGenerales"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property Titulo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitulo1
            End Get
        End Property
        
        Public ReadOnly Property Titulo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitulo2
            End Get
        End Property
        
        Public ReadOnly Property IdModeloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdModelo
            End Get
        End Property
        
        Public ReadOnly Property ModTemperColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModTemper
            End Get
        End Property
        
        Public ReadOnly Property ModODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModOD
            End Get
        End Property
        
        Public ReadOnly Property ModNitrogenoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModNitrogeno
            End Get
        End Property
        
        Public ReadOnly Property ModFitoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModFito
            End Get
        End Property
        
        Public ReadOnly Property ModContArbitrariosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModContArbitrarios
            End Get
        End Property
        
        Public ReadOnly Property NumToxicosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumToxicos
            End Get
        End Property
        
        Public ReadOnly Property MetodoTempColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMetodoTemp
            End Get
        End Property
        
        Public ReadOnly Property ArchAportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchAport
            End Get
        End Property
        
        Public ReadOnly Property ArchResulColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchResul
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_DatosGeneralesRow
            Get
                Return CType(Me.Rows(index),MC_DatosGeneralesRow)
            End Get
        End Property
        
        Public Event MC_DatosGeneralesRowChanging As MC_DatosGeneralesRowChangeEventHandler
        
        Public Event MC_DatosGeneralesRowChanged As MC_DatosGeneralesRowChangeEventHandler
        
        Public Event MC_DatosGeneralesRowDeleting As MC_DatosGeneralesRowChangeEventHandler
        
        Public Event MC_DatosGeneralesRowDeleted As MC_DatosGeneralesRowChangeEventHandler
        
        Public Function FindByCodEscenario(ByVal CodEscenario As Integer) As MC_DatosGeneralesRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario}),MC_DatosGeneralesRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_DatosGeneralesDataTable = CType(MyBase.Clone,MC_DatosGeneralesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_DatosGeneralesDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnTitulo1 = MyBase.Columns("Titulo1")
            Me.columnTitulo2 = MyBase.Columns("Titulo2")
            Me.columnIdModelo = MyBase.Columns("IdModelo")
            Me.columnModTemper = MyBase.Columns("ModTemper")
            Me.columnModOD = MyBase.Columns("ModOD")
            Me.columnModNitrogeno = MyBase.Columns("ModNitrogeno")
            Me.columnModFito = MyBase.Columns("ModFito")
            Me.columnModContArbitrarios = MyBase.Columns("ModContArbitrarios")
            Me.columnNumToxicos = MyBase.Columns("NumToxicos")
            Me.columnMetodoTemp = MyBase.Columns("MetodoTemp")
            Me.columnArchAport = MyBase.Columns("ArchAport")
            Me.columnArchResul = MyBase.Columns("ArchResul")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnTitulo1 = New Global.System.Data.DataColumn("Titulo1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitulo1)
            Me.columnTitulo2 = New Global.System.Data.DataColumn("Titulo2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitulo2)
            Me.columnIdModelo = New Global.System.Data.DataColumn("IdModelo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdModelo)
            Me.columnModTemper = New Global.System.Data.DataColumn("ModTemper", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModTemper)
            Me.columnModOD = New Global.System.Data.DataColumn("ModOD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModOD)
            Me.columnModNitrogeno = New Global.System.Data.DataColumn("ModNitrogeno", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModNitrogeno)
            Me.columnModFito = New Global.System.Data.DataColumn("ModFito", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModFito)
            Me.columnModContArbitrarios = New Global.System.Data.DataColumn("ModContArbitrarios", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModContArbitrarios)
            Me.columnNumToxicos = New Global.System.Data.DataColumn("NumToxicos", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumToxicos)
            Me.columnMetodoTemp = New Global.System.Data.DataColumn("MetodoTemp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMetodoTemp)
            Me.columnArchAport = New Global.System.Data.DataColumn("ArchAport", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchAport)
            Me.columnArchResul = New Global.System.Data.DataColumn("ArchResul", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchResul)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodEscenario.Unique = true
            Me.columnTitulo1.MaxLength = 255
            Me.columnTitulo2.MaxLength = 255
            Me.columnArchAport.MaxLength = 255
            Me.columnArchResul.MaxLength = 255
        End Sub
        
        Public Function NewMC_DatosGeneralesRow() As MC_DatosGeneralesRow
            Return CType(Me.NewRow,MC_DatosGeneralesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_DatosGeneralesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_DatosGeneralesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_DatosGeneralesRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_DatosGeneralesRowChanged(Me, New MC_DatosGeneralesRowChangeEvent(CType(e.Row,MC_DatosGeneralesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_DatosGeneralesRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_DatosGeneralesRowChanging(Me, New MC_DatosGeneralesRowChangeEvent(CType(e.Row,MC_DatosGeneralesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_DatosGeneralesRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_DatosGeneralesRowDeleted(Me, New MC_DatosGeneralesRowChangeEvent(CType(e.Row,MC_DatosGeneralesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_DatosGeneralesRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_DatosGeneralesRowDeleting(Me, New MC_DatosGeneralesRowChangeEvent(CType(e.Row,MC_DatosGeneralesRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_DatosGeneralesRow(ByVal row As MC_DatosGeneralesRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_DatosGeneralesDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_DepuracionDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_DepuracionRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columncodOrigen As Global.System.Data.DataColumn
        
        Private columnTipoContam As Global.System.Data.DataColumn
        
        Private columnconcSalida As Global.System.Data.DataColumn
        
        Private columnContaminante As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_Depuracion"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property codOrigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodOrigen
            End Get
        End Property
        
        Public ReadOnly Property TipoContamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoContam
            End Get
        End Property
        
        Public ReadOnly Property concSalidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnconcSalida
            End Get
        End Property
        
        Public ReadOnly Property ContaminanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContaminante
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_DepuracionRow
            Get
                Return CType(Me.Rows(index),MC_DepuracionRow)
            End Get
        End Property
        
        Public Event MC_DepuracionRowChanging As MC_DepuracionRowChangeEventHandler
        
        Public Event MC_DepuracionRowChanged As MC_DepuracionRowChangeEventHandler
        
        Public Event MC_DepuracionRowDeleting As MC_DepuracionRowChangeEventHandler
        
        Public Event MC_DepuracionRowDeleted As MC_DepuracionRowChangeEventHandler
        
        Public Function FindByCodEscenariocodOrigenTipoContam(ByVal CodEscenario As Integer, ByVal codOrigen As Integer, ByVal TipoContam As Integer) As MC_DepuracionRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, codOrigen, TipoContam}),MC_DepuracionRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_DepuracionDataTable = CType(MyBase.Clone,MC_DepuracionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_DepuracionDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columncodOrigen = MyBase.Columns("codOrigen")
            Me.columnTipoContam = MyBase.Columns("TipoContam")
            Me.columnconcSalida = MyBase.Columns("concSalida")
            Me.columnContaminante = MyBase.Columns("Contaminante")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columncodOrigen = New Global.System.Data.DataColumn("codOrigen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodOrigen)
            Me.columnTipoContam = New Global.System.Data.DataColumn("TipoContam", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoContam)
            Me.columnconcSalida = New Global.System.Data.DataColumn("concSalida", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnconcSalida)
            Me.columnContaminante = New Global.System.Data.DataColumn("Contaminante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContaminante)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columncodOrigen, Me.columnTipoContam}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columncodOrigen.AllowDBNull = false
            Me.columnTipoContam.AllowDBNull = false
        End Sub
        
        Public Function NewMC_DepuracionRow() As MC_DepuracionRow
            Return CType(Me.NewRow,MC_DepuracionRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_DepuracionRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_DepuracionRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_DepuracionRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_DepuracionRowChanged(Me, New MC_DepuracionRowChangeEvent(CType(e.Row,MC_DepuracionRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_DepuracionRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_DepuracionRowChanging(Me, New MC_DepuracionRowChangeEvent(CType(e.Row,MC_DepuracionRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_DepuracionRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_DepuracionRowDeleted(Me, New MC_DepuracionRowChangeEvent(CType(e.Row,MC_DepuracionRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_DepuracionRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_DepuracionRowDeleting(Me, New MC_DepuracionRowChangeEvent(CType(e.Row,MC_DepuracionRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_DepuracionRow(ByVal row As MC_DepuracionRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_DepuracionDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_DGConduccionesDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_DGConduccionesRow)
        
        Private columngtCodOrigen As Global.System.Data.DataColumn
        
        Private columnFormHidraul As Global.System.Data.DataColumn
        
        Private columnresultParciales As Global.System.Data.DataColumn
        
        Private columndifCalculo As Global.System.Data.DataColumn
        
        Private columnlongitud As Global.System.Data.DataColumn
        
        Private columndispersion As Global.System.Data.DataColumn
        
        Private columnseSimula As Global.System.Data.DataColumn
        
        Private columncoefHidraul As Global.System.Data.DataColumn
        
        Private columnanchoExpHidraul As Global.System.Data.DataColumn
        
        Private columnpteSoCoefHidaul As Global.System.Data.DataColumn
        
        Private columnpteTrExpHidraul As Global.System.Data.DataColumn
        
        Private columnsalinInicio As Global.System.Data.DataColumn
        
        Private columnsalinFinal As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnSimulaContDifusa As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_DGConducciones"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property gtCodOrigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtCodOrigen
            End Get
        End Property
        
        Public ReadOnly Property FormHidraulColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormHidraul
            End Get
        End Property
        
        Public ReadOnly Property resultParcialesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresultParciales
            End Get
        End Property
        
        Public ReadOnly Property difCalculoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndifCalculo
            End Get
        End Property
        
        Public ReadOnly Property longitudColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlongitud
            End Get
        End Property
        
        Public ReadOnly Property dispersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndispersion
            End Get
        End Property
        
        Public ReadOnly Property seSimulaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnseSimula
            End Get
        End Property
        
        Public ReadOnly Property coefHidraulColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncoefHidraul
            End Get
        End Property
        
        Public ReadOnly Property anchoExpHidraulColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnanchoExpHidraul
            End Get
        End Property
        
        Public ReadOnly Property pteSoCoefHidaulColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpteSoCoefHidaul
            End Get
        End Property
        
        Public ReadOnly Property pteTrExpHidraulColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpteTrExpHidraul
            End Get
        End Property
        
        Public ReadOnly Property salinInicioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsalinInicio
            End Get
        End Property
        
        Public ReadOnly Property salinFinalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsalinFinal
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property SimulaContDifusaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSimulaContDifusa
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_DGConduccionesRow
            Get
                Return CType(Me.Rows(index),MC_DGConduccionesRow)
            End Get
        End Property
        
        Public Event MC_DGConduccionesRowChanging As MC_DGConduccionesRowChangeEventHandler
        
        Public Event MC_DGConduccionesRowChanged As MC_DGConduccionesRowChangeEventHandler
        
        Public Event MC_DGConduccionesRowDeleting As MC_DGConduccionesRowChangeEventHandler
        
        Public Event MC_DGConduccionesRowDeleted As MC_DGConduccionesRowChangeEventHandler
        
        Public Function FindByCodEscenariogtCodOrigen(ByVal CodEscenario As Integer, ByVal gtCodOrigen As Integer) As MC_DGConduccionesRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, gtCodOrigen}),MC_DGConduccionesRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_DGConduccionesDataTable = CType(MyBase.Clone,MC_DGConduccionesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_DGConduccionesDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columngtCodOrigen = MyBase.Columns("gtCodOrigen")
            Me.columnFormHidraul = MyBase.Columns("FormHidraul")
            Me.columnresultParciales = MyBase.Columns("resultParciales")
            Me.columndifCalculo = MyBase.Columns("difCalculo")
            Me.columnlongitud = MyBase.Columns("longitud")
            Me.columndispersion = MyBase.Columns("dispersion")
            Me.columnseSimula = MyBase.Columns("seSimula")
            Me.columncoefHidraul = MyBase.Columns("coefHidraul")
            Me.columnanchoExpHidraul = MyBase.Columns("anchoExpHidraul")
            Me.columnpteSoCoefHidaul = MyBase.Columns("pteSoCoefHidaul")
            Me.columnpteTrExpHidraul = MyBase.Columns("pteTrExpHidraul")
            Me.columnsalinInicio = MyBase.Columns("salinInicio")
            Me.columnsalinFinal = MyBase.Columns("salinFinal")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnSimulaContDifusa = MyBase.Columns("SimulaContDifusa")
        End Sub
        
        Private Sub InitClass()
            Me.columngtCodOrigen = New Global.System.Data.DataColumn("gtCodOrigen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtCodOrigen)
            Me.columnFormHidraul = New Global.System.Data.DataColumn("FormHidraul", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormHidraul)
            Me.columnresultParciales = New Global.System.Data.DataColumn("resultParciales", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresultParciales)
            Me.columndifCalculo = New Global.System.Data.DataColumn("difCalculo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndifCalculo)
            Me.columnlongitud = New Global.System.Data.DataColumn("longitud", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlongitud)
            Me.columndispersion = New Global.System.Data.DataColumn("dispersion", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndispersion)
            Me.columnseSimula = New Global.System.Data.DataColumn("seSimula", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnseSimula)
            Me.columncoefHidraul = New Global.System.Data.DataColumn("coefHidraul", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncoefHidraul)
            Me.columnanchoExpHidraul = New Global.System.Data.DataColumn("anchoExpHidraul", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnanchoExpHidraul)
            Me.columnpteSoCoefHidaul = New Global.System.Data.DataColumn("pteSoCoefHidaul", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpteSoCoefHidaul)
            Me.columnpteTrExpHidraul = New Global.System.Data.DataColumn("pteTrExpHidraul", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpteTrExpHidraul)
            Me.columnsalinInicio = New Global.System.Data.DataColumn("salinInicio", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalinInicio)
            Me.columnsalinFinal = New Global.System.Data.DataColumn("salinFinal", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsalinFinal)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnSimulaContDifusa = New Global.System.Data.DataColumn("SimulaContDifusa", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimulaContDifusa)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columngtCodOrigen}, true))
            Me.columngtCodOrigen.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewMC_DGConduccionesRow() As MC_DGConduccionesRow
            Return CType(Me.NewRow,MC_DGConduccionesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_DGConduccionesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_DGConduccionesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_DGConduccionesRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_DGConduccionesRowChanged(Me, New MC_DGConduccionesRowChangeEvent(CType(e.Row,MC_DGConduccionesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_DGConduccionesRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_DGConduccionesRowChanging(Me, New MC_DGConduccionesRowChangeEvent(CType(e.Row,MC_DGConduccionesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_DGConduccionesRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_DGConduccionesRowDeleted(Me, New MC_DGConduccionesRowChangeEvent(CType(e.Row,MC_DGConduccionesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_DGConduccionesRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_DGConduccionesRowDeleting(Me, New MC_DGConduccionesRowChangeEvent(CType(e.Row,MC_DGConduccionesRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_DGConduccionesRow(ByVal row As MC_DGConduccionesRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_DGConduccionesDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_DGEmbalsesDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_DGEmbalsesRow)
        
        Private columngtCodOrigen As Global.System.Data.DataColumn
        
        Private columnNumCurvaDisp As Global.System.Data.DataColumn
        
        Private columnncQentEpi As Global.System.Data.DataColumn
        
        Private columnncQsalEpi As Global.System.Data.DataColumn
        
        Private columnncTermoclina As Global.System.Data.DataColumn
        
        Private columndispEpiHipo As Global.System.Data.DataColumn
        
        Private columnfracEpiVIni As Global.System.Data.DataColumn
        
        Private columnfracQentEpi As Global.System.Data.DataColumn
        
        Private columnfracQsalEpi As Global.System.Data.DataColumn
        
        Private columnvalTermoclina As Global.System.Data.DataColumn
        
        Private columnintTpoCalculo As Global.System.Data.DataColumn
        
        Private columnresParciales As Global.System.Data.DataColumn
        
        Private columnsrEpilimnion As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnsrHipolimnion As Global.System.Data.DataColumn
        
        Private columnSimulaFlujoSedimentos As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_DGEmbalses"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property gtCodOrigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtCodOrigen
            End Get
        End Property
        
        Public ReadOnly Property NumCurvaDispColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumCurvaDisp
            End Get
        End Property
        
        Public ReadOnly Property ncQentEpiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnncQentEpi
            End Get
        End Property
        
        Public ReadOnly Property ncQsalEpiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnncQsalEpi
            End Get
        End Property
        
        Public ReadOnly Property ncTermoclinaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnncTermoclina
            End Get
        End Property
        
        Public ReadOnly Property dispEpiHipoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndispEpiHipo
            End Get
        End Property
        
        Public ReadOnly Property fracEpiVIniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfracEpiVIni
            End Get
        End Property
        
        Public ReadOnly Property fracQentEpiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfracQentEpi
            End Get
        End Property
        
        Public ReadOnly Property fracQsalEpiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfracQsalEpi
            End Get
        End Property
        
        Public ReadOnly Property valTermoclinaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalTermoclina
            End Get
        End Property
        
        Public ReadOnly Property intTpoCalculoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnintTpoCalculo
            End Get
        End Property
        
        Public ReadOnly Property resParcialesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresParciales
            End Get
        End Property
        
        Public ReadOnly Property srEpilimnionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsrEpilimnion
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property srHipolimnionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsrHipolimnion
            End Get
        End Property
        
        Public ReadOnly Property SimulaFlujoSedimentosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSimulaFlujoSedimentos
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_DGEmbalsesRow
            Get
                Return CType(Me.Rows(index),MC_DGEmbalsesRow)
            End Get
        End Property
        
        Public Event MC_DGEmbalsesRowChanging As MC_DGEmbalsesRowChangeEventHandler
        
        Public Event MC_DGEmbalsesRowChanged As MC_DGEmbalsesRowChangeEventHandler
        
        Public Event MC_DGEmbalsesRowDeleting As MC_DGEmbalsesRowChangeEventHandler
        
        Public Event MC_DGEmbalsesRowDeleted As MC_DGEmbalsesRowChangeEventHandler
        
        Public Function FindByCodEscenariogtCodOrigen(ByVal CodEscenario As Integer, ByVal gtCodOrigen As Integer) As MC_DGEmbalsesRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, gtCodOrigen}),MC_DGEmbalsesRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_DGEmbalsesDataTable = CType(MyBase.Clone,MC_DGEmbalsesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_DGEmbalsesDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columngtCodOrigen = MyBase.Columns("gtCodOrigen")
            Me.columnNumCurvaDisp = MyBase.Columns("NumCurvaDisp")
            Me.columnncQentEpi = MyBase.Columns("ncQentEpi")
            Me.columnncQsalEpi = MyBase.Columns("ncQsalEpi")
            Me.columnncTermoclina = MyBase.Columns("ncTermoclina")
            Me.columndispEpiHipo = MyBase.Columns("dispEpiHipo")
            Me.columnfracEpiVIni = MyBase.Columns("fracEpiVIni")
            Me.columnfracQentEpi = MyBase.Columns("fracQentEpi")
            Me.columnfracQsalEpi = MyBase.Columns("fracQsalEpi")
            Me.columnvalTermoclina = MyBase.Columns("valTermoclina")
            Me.columnintTpoCalculo = MyBase.Columns("intTpoCalculo")
            Me.columnresParciales = MyBase.Columns("resParciales")
            Me.columnsrEpilimnion = MyBase.Columns("srEpilimnion")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnsrHipolimnion = MyBase.Columns("srHipolimnion")
            Me.columnSimulaFlujoSedimentos = MyBase.Columns("SimulaFlujoSedimentos")
        End Sub
        
        Private Sub InitClass()
            Me.columngtCodOrigen = New Global.System.Data.DataColumn("gtCodOrigen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtCodOrigen)
            Me.columnNumCurvaDisp = New Global.System.Data.DataColumn("NumCurvaDisp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumCurvaDisp)
            Me.columnncQentEpi = New Global.System.Data.DataColumn("ncQentEpi", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnncQentEpi)
            Me.columnncQsalEpi = New Global.System.Data.DataColumn("ncQsalEpi", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnncQsalEpi)
            Me.columnncTermoclina = New Global.System.Data.DataColumn("ncTermoclina", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnncTermoclina)
            Me.columndispEpiHipo = New Global.System.Data.DataColumn("dispEpiHipo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndispEpiHipo)
            Me.columnfracEpiVIni = New Global.System.Data.DataColumn("fracEpiVIni", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfracEpiVIni)
            Me.columnfracQentEpi = New Global.System.Data.DataColumn("fracQentEpi", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfracQentEpi)
            Me.columnfracQsalEpi = New Global.System.Data.DataColumn("fracQsalEpi", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfracQsalEpi)
            Me.columnvalTermoclina = New Global.System.Data.DataColumn("valTermoclina", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalTermoclina)
            Me.columnintTpoCalculo = New Global.System.Data.DataColumn("intTpoCalculo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnintTpoCalculo)
            Me.columnresParciales = New Global.System.Data.DataColumn("resParciales", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresParciales)
            Me.columnsrEpilimnion = New Global.System.Data.DataColumn("srEpilimnion", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsrEpilimnion)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnsrHipolimnion = New Global.System.Data.DataColumn("srHipolimnion", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsrHipolimnion)
            Me.columnSimulaFlujoSedimentos = New Global.System.Data.DataColumn("SimulaFlujoSedimentos", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimulaFlujoSedimentos)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columngtCodOrigen}, true))
            Me.columngtCodOrigen.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewMC_DGEmbalsesRow() As MC_DGEmbalsesRow
            Return CType(Me.NewRow,MC_DGEmbalsesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_DGEmbalsesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_DGEmbalsesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_DGEmbalsesRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_DGEmbalsesRowChanged(Me, New MC_DGEmbalsesRowChangeEvent(CType(e.Row,MC_DGEmbalsesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_DGEmbalsesRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_DGEmbalsesRowChanging(Me, New MC_DGEmbalsesRowChangeEvent(CType(e.Row,MC_DGEmbalsesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_DGEmbalsesRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_DGEmbalsesRowDeleted(Me, New MC_DGEmbalsesRowChangeEvent(CType(e.Row,MC_DGEmbalsesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_DGEmbalsesRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_DGEmbalsesRowDeleting(Me, New MC_DGEmbalsesRowChangeEvent(CType(e.Row,MC_DGEmbalsesRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_DGEmbalsesRow(ByVal row As MC_DGEmbalsesRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_DGEmbalsesDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_OxigenoDisueltoDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_OxigenoDisueltoRow)
        
        Private columngtCodOrigen As Global.System.Data.DataColumn
        
        Private columnctteReairKA As Global.System.Data.DataColumn
        
        Private columnctteDegrMatOrgKd As Global.System.Data.DataColumn
        
        Private columnctteSedimMatOrgVsd As Global.System.Data.DataColumn
        
        Private columnctteNitrifAmo As Global.System.Data.DataColumn
        
        Private columnctteDegrNitOrgKnoa As Global.System.Data.DataColumn
        
        Private columnctteDesnitrif As Global.System.Data.DataColumn
        
        Private columnVelSedimNitOrg As Global.System.Data.DataColumn
        
        Private columnctteDegrFosOrg As Global.System.Data.DataColumn
        
        Private columnvelSedimFosOrg As Global.System.Data.DataColumn
        
        Private columnctteCrecimFito As Global.System.Data.DataColumn
        
        Private columnCtteRespirFito As Global.System.Data.DataColumn
        
        Private columnIsat As Global.System.Data.DataColumn
        
        Private columnKfosf As Global.System.Data.DataColumn
        
        Private columnAlfaFit As Global.System.Data.DataColumn
        
        Private columnKe As Global.System.Data.DataColumn
        
        Private columnncVariacFotop As Global.System.Data.DataColumn
        
        Private columnFotoperiodo As Global.System.Data.DataColumn
        
        Private columnncVariacRadAtm As Global.System.Data.DataColumn
        
        Private columnradiacMedia As Global.System.Data.DataColumn
        
        Private columnvelocViento As Global.System.Data.DataColumn
        
        Private columnncVariacVelocVto As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnVelSedimFito As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_OxigenoDisuelto"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property gtCodOrigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtCodOrigen
            End Get
        End Property
        
        Public ReadOnly Property ctteReairKAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnctteReairKA
            End Get
        End Property
        
        Public ReadOnly Property ctteDegrMatOrgKdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnctteDegrMatOrgKd
            End Get
        End Property
        
        Public ReadOnly Property ctteSedimMatOrgVsdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnctteSedimMatOrgVsd
            End Get
        End Property
        
        Public ReadOnly Property ctteNitrifAmoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnctteNitrifAmo
            End Get
        End Property
        
        Public ReadOnly Property ctteDegrNitOrgKnoaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnctteDegrNitOrgKnoa
            End Get
        End Property
        
        Public ReadOnly Property ctteDesnitrifColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnctteDesnitrif
            End Get
        End Property
        
        Public ReadOnly Property VelSedimNitOrgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVelSedimNitOrg
            End Get
        End Property
        
        Public ReadOnly Property ctteDegrFosOrgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnctteDegrFosOrg
            End Get
        End Property
        
        Public ReadOnly Property velSedimFosOrgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvelSedimFosOrg
            End Get
        End Property
        
        Public ReadOnly Property ctteCrecimFitoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnctteCrecimFito
            End Get
        End Property
        
        Public ReadOnly Property CtteRespirFitoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCtteRespirFito
            End Get
        End Property
        
        Public ReadOnly Property IsatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsat
            End Get
        End Property
        
        Public ReadOnly Property KfosfColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKfosf
            End Get
        End Property
        
        Public ReadOnly Property AlfaFitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlfaFit
            End Get
        End Property
        
        Public ReadOnly Property KeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKe
            End Get
        End Property
        
        Public ReadOnly Property ncVariacFotopColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnncVariacFotop
            End Get
        End Property
        
        Public ReadOnly Property FotoperiodoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFotoperiodo
            End Get
        End Property
        
        Public ReadOnly Property ncVariacRadAtmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnncVariacRadAtm
            End Get
        End Property
        
        Public ReadOnly Property radiacMediaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnradiacMedia
            End Get
        End Property
        
        Public ReadOnly Property velocVientoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvelocViento
            End Get
        End Property
        
        Public ReadOnly Property ncVariacVelocVtoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnncVariacVelocVto
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property VelSedimFitoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVelSedimFito
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_OxigenoDisueltoRow
            Get
                Return CType(Me.Rows(index),MC_OxigenoDisueltoRow)
            End Get
        End Property
        
        Public Event MC_OxigenoDisueltoRowChanging As MC_OxigenoDisueltoRowChangeEventHandler
        
        Public Event MC_OxigenoDisueltoRowChanged As MC_OxigenoDisueltoRowChangeEventHandler
        
        Public Event MC_OxigenoDisueltoRowDeleting As MC_OxigenoDisueltoRowChangeEventHandler
        
        Public Event MC_OxigenoDisueltoRowDeleted As MC_OxigenoDisueltoRowChangeEventHandler
        
        Public Function FindByCodEscenariogtCodOrigen(ByVal CodEscenario As Integer, ByVal gtCodOrigen As Integer) As MC_OxigenoDisueltoRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, gtCodOrigen}),MC_OxigenoDisueltoRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_OxigenoDisueltoDataTable = CType(MyBase.Clone,MC_OxigenoDisueltoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_OxigenoDisueltoDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columngtCodOrigen = MyBase.Columns("gtCodOrigen")
            Me.columnctteReairKA = MyBase.Columns("ctteReairKA")
            Me.columnctteDegrMatOrgKd = MyBase.Columns("ctteDegrMatOrgKd")
            Me.columnctteSedimMatOrgVsd = MyBase.Columns("ctteSedimMatOrgVsd")
            Me.columnctteNitrifAmo = MyBase.Columns("ctteNitrifAmo")
            Me.columnctteDegrNitOrgKnoa = MyBase.Columns("ctteDegrNitOrgKnoa")
            Me.columnctteDesnitrif = MyBase.Columns("ctteDesnitrif")
            Me.columnVelSedimNitOrg = MyBase.Columns("VelSedimNitOrg")
            Me.columnctteDegrFosOrg = MyBase.Columns("ctteDegrFosOrg")
            Me.columnvelSedimFosOrg = MyBase.Columns("velSedimFosOrg")
            Me.columnctteCrecimFito = MyBase.Columns("ctteCrecimFito")
            Me.columnCtteRespirFito = MyBase.Columns("CtteRespirFito")
            Me.columnIsat = MyBase.Columns("Isat")
            Me.columnKfosf = MyBase.Columns("Kfosf")
            Me.columnAlfaFit = MyBase.Columns("AlfaFit")
            Me.columnKe = MyBase.Columns("Ke")
            Me.columnncVariacFotop = MyBase.Columns("ncVariacFotop")
            Me.columnFotoperiodo = MyBase.Columns("Fotoperiodo")
            Me.columnncVariacRadAtm = MyBase.Columns("ncVariacRadAtm")
            Me.columnradiacMedia = MyBase.Columns("radiacMedia")
            Me.columnvelocViento = MyBase.Columns("velocViento")
            Me.columnncVariacVelocVto = MyBase.Columns("ncVariacVelocVto")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnVelSedimFito = MyBase.Columns("VelSedimFito")
        End Sub
        
        Private Sub InitClass()
            Me.columngtCodOrigen = New Global.System.Data.DataColumn("gtCodOrigen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtCodOrigen)
            Me.columnctteReairKA = New Global.System.Data.DataColumn("ctteReairKA", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnctteReairKA)
            Me.columnctteDegrMatOrgKd = New Global.System.Data.DataColumn("ctteDegrMatOrgKd", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnctteDegrMatOrgKd)
            Me.columnctteSedimMatOrgVsd = New Global.System.Data.DataColumn("ctteSedimMatOrgVsd", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnctteSedimMatOrgVsd)
            Me.columnctteNitrifAmo = New Global.System.Data.DataColumn("ctteNitrifAmo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnctteNitrifAmo)
            Me.columnctteDegrNitOrgKnoa = New Global.System.Data.DataColumn("ctteDegrNitOrgKnoa", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnctteDegrNitOrgKnoa)
            Me.columnctteDesnitrif = New Global.System.Data.DataColumn("ctteDesnitrif", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnctteDesnitrif)
            Me.columnVelSedimNitOrg = New Global.System.Data.DataColumn("VelSedimNitOrg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVelSedimNitOrg)
            Me.columnctteDegrFosOrg = New Global.System.Data.DataColumn("ctteDegrFosOrg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnctteDegrFosOrg)
            Me.columnvelSedimFosOrg = New Global.System.Data.DataColumn("velSedimFosOrg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvelSedimFosOrg)
            Me.columnctteCrecimFito = New Global.System.Data.DataColumn("ctteCrecimFito", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnctteCrecimFito)
            Me.columnCtteRespirFito = New Global.System.Data.DataColumn("CtteRespirFito", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCtteRespirFito)
            Me.columnIsat = New Global.System.Data.DataColumn("Isat", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsat)
            Me.columnKfosf = New Global.System.Data.DataColumn("Kfosf", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKfosf)
            Me.columnAlfaFit = New Global.System.Data.DataColumn("AlfaFit", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlfaFit)
            Me.columnKe = New Global.System.Data.DataColumn("Ke", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKe)
            Me.columnncVariacFotop = New Global.System.Data.DataColumn("ncVariacFotop", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnncVariacFotop)
            Me.columnFotoperiodo = New Global.System.Data.DataColumn("Fotoperiodo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFotoperiodo)
            Me.columnncVariacRadAtm = New Global.System.Data.DataColumn("ncVariacRadAtm", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnncVariacRadAtm)
            Me.columnradiacMedia = New Global.System.Data.DataColumn("radiacMedia", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnradiacMedia)
            Me.columnvelocViento = New Global.System.Data.DataColumn("velocViento", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvelocViento)
            Me.columnncVariacVelocVto = New Global.System.Data.DataColumn("ncVariacVelocVto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnncVariacVelocVto)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnVelSedimFito = New Global.System.Data.DataColumn("VelSedimFito", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVelSedimFito)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columngtCodOrigen}, true))
            Me.columngtCodOrigen.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewMC_OxigenoDisueltoRow() As MC_OxigenoDisueltoRow
            Return CType(Me.NewRow,MC_OxigenoDisueltoRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_OxigenoDisueltoRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_OxigenoDisueltoRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_OxigenoDisueltoRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_OxigenoDisueltoRowChanged(Me, New MC_OxigenoDisueltoRowChangeEvent(CType(e.Row,MC_OxigenoDisueltoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_OxigenoDisueltoRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_OxigenoDisueltoRowChanging(Me, New MC_OxigenoDisueltoRowChangeEvent(CType(e.Row,MC_OxigenoDisueltoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_OxigenoDisueltoRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_OxigenoDisueltoRowDeleted(Me, New MC_OxigenoDisueltoRowChangeEvent(CType(e.Row,MC_OxigenoDisueltoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_OxigenoDisueltoRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_OxigenoDisueltoRowDeleting(Me, New MC_OxigenoDisueltoRowChangeEvent(CType(e.Row,MC_OxigenoDisueltoRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_OxigenoDisueltoRow(ByVal row As MC_OxigenoDisueltoRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_OxigenoDisueltoDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_TAuxCargaContDifusaDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_TAuxCargaContDifusaRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columncodOrigen As Global.System.Data.DataColumn
        
        Private columnTipoContam As Global.System.Data.DataColumn
        
        Private columncarga As Global.System.Data.DataColumn
        
        Private columnContaminante As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_TAuxCargaContDifusa"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property codOrigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodOrigen
            End Get
        End Property
        
        Public ReadOnly Property TipoContamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoContam
            End Get
        End Property
        
        Public ReadOnly Property cargaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncarga
            End Get
        End Property
        
        Public ReadOnly Property ContaminanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContaminante
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_TAuxCargaContDifusaRow
            Get
                Return CType(Me.Rows(index),MC_TAuxCargaContDifusaRow)
            End Get
        End Property
        
        Public Event MC_TAuxCargaContDifusaRowChanging As MC_TAuxCargaContDifusaRowChangeEventHandler
        
        Public Event MC_TAuxCargaContDifusaRowChanged As MC_TAuxCargaContDifusaRowChangeEventHandler
        
        Public Event MC_TAuxCargaContDifusaRowDeleting As MC_TAuxCargaContDifusaRowChangeEventHandler
        
        Public Event MC_TAuxCargaContDifusaRowDeleted As MC_TAuxCargaContDifusaRowChangeEventHandler
        
        Public Function FindByCodEscenariocodOrigenTipoContam(ByVal CodEscenario As Integer, ByVal codOrigen As Integer, ByVal TipoContam As Integer) As MC_TAuxCargaContDifusaRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, codOrigen, TipoContam}),MC_TAuxCargaContDifusaRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_TAuxCargaContDifusaDataTable = CType(MyBase.Clone,MC_TAuxCargaContDifusaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_TAuxCargaContDifusaDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columncodOrigen = MyBase.Columns("codOrigen")
            Me.columnTipoContam = MyBase.Columns("TipoContam")
            Me.columncarga = MyBase.Columns("carga")
            Me.columnContaminante = MyBase.Columns("Contaminante")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columncodOrigen = New Global.System.Data.DataColumn("codOrigen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodOrigen)
            Me.columnTipoContam = New Global.System.Data.DataColumn("TipoContam", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoContam)
            Me.columncarga = New Global.System.Data.DataColumn("carga", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncarga)
            Me.columnContaminante = New Global.System.Data.DataColumn("Contaminante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContaminante)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columncodOrigen, Me.columnTipoContam}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columncodOrigen.AllowDBNull = false
            Me.columnTipoContam.AllowDBNull = false
        End Sub
        
        Public Function NewMC_TAuxCargaContDifusaRow() As MC_TAuxCargaContDifusaRow
            Return CType(Me.NewRow,MC_TAuxCargaContDifusaRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_TAuxCargaContDifusaRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_TAuxCargaContDifusaRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_TAuxCargaContDifusaRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_TAuxCargaContDifusaRowChanged(Me, New MC_TAuxCargaContDifusaRowChangeEvent(CType(e.Row,MC_TAuxCargaContDifusaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_TAuxCargaContDifusaRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_TAuxCargaContDifusaRowChanging(Me, New MC_TAuxCargaContDifusaRowChangeEvent(CType(e.Row,MC_TAuxCargaContDifusaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_TAuxCargaContDifusaRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_TAuxCargaContDifusaRowDeleted(Me, New MC_TAuxCargaContDifusaRowChangeEvent(CType(e.Row,MC_TAuxCargaContDifusaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_TAuxCargaContDifusaRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_TAuxCargaContDifusaRowDeleting(Me, New MC_TAuxCargaContDifusaRowChangeEvent(CType(e.Row,MC_TAuxCargaContDifusaRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_TAuxCargaContDifusaRow(ByVal row As MC_TAuxCargaContDifusaRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_TAuxCargaContDifusaDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_TAuxTablasDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_TAuxTablasRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnTabla As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_TAuxTablas"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property TablaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTabla
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_TAuxTablasRow
            Get
                Return CType(Me.Rows(index),MC_TAuxTablasRow)
            End Get
        End Property
        
        Public Event MC_TAuxTablasRowChanging As MC_TAuxTablasRowChangeEventHandler
        
        Public Event MC_TAuxTablasRowChanged As MC_TAuxTablasRowChangeEventHandler
        
        Public Event MC_TAuxTablasRowDeleting As MC_TAuxTablasRowChangeEventHandler
        
        Public Event MC_TAuxTablasRowDeleted As MC_TAuxTablasRowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_TAuxTablasDataTable = CType(MyBase.Clone,MC_TAuxTablasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_TAuxTablasDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnTabla = MyBase.Columns("Tabla")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnTabla = New Global.System.Data.DataColumn("Tabla", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTabla)
        End Sub
        
        Public Function NewMC_TAuxTablasRow() As MC_TAuxTablasRow
            Return CType(Me.NewRow,MC_TAuxTablasRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_TAuxTablasRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_TAuxTablasRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_TAuxTablasRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_TAuxTablasRowChanged(Me, New MC_TAuxTablasRowChangeEvent(CType(e.Row,MC_TAuxTablasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_TAuxTablasRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_TAuxTablasRowChanging(Me, New MC_TAuxTablasRowChangeEvent(CType(e.Row,MC_TAuxTablasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_TAuxTablasRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_TAuxTablasRowDeleted(Me, New MC_TAuxTablasRowChangeEvent(CType(e.Row,MC_TAuxTablasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_TAuxTablasRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_TAuxTablasRowDeleting(Me, New MC_TAuxTablasRowChangeEvent(CType(e.Row,MC_TAuxTablasRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_TAuxTablasRow(ByVal row As MC_TAuxTablasRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_TAuxTablasDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_TemperaturaDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_TemperaturaRow)
        
        Private columngtCodOrigen As Global.System.Data.DataColumn
        
        Private columntempBase As Global.System.Data.DataColumn
        
        Private columnCoefIntercCalor As Global.System.Data.DataColumn
        
        Private columnnumeroCurva As Global.System.Data.DataColumn
        
        Private columnEpiHipolimnion As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnHSW As Global.System.Data.DataColumn
        
        Private columnHumRel As Global.System.Data.DataColumn
        
        Private columnKeLum As Global.System.Data.DataColumn
        
        Private columnNub As Global.System.Data.DataColumn
        
        Private columnTaire As Global.System.Data.DataColumn
        
        Private columnVelViento As Global.System.Data.DataColumn
        
        Private columnncHSW As Global.System.Data.DataColumn
        
        Private columnncHumRel As Global.System.Data.DataColumn
        
        Private columnncNub As Global.System.Data.DataColumn
        
        Private columnncTaire As Global.System.Data.DataColumn
        
        Private columnncVelViento As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_Temperatura"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property gtCodOrigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtCodOrigen
            End Get
        End Property
        
        Public ReadOnly Property tempBaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntempBase
            End Get
        End Property
        
        Public ReadOnly Property CoefIntercCalorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoefIntercCalor
            End Get
        End Property
        
        Public ReadOnly Property numeroCurvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumeroCurva
            End Get
        End Property
        
        Public ReadOnly Property EpiHipolimnionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEpiHipolimnion
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property HSWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSW
            End Get
        End Property
        
        Public ReadOnly Property HumRelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHumRel
            End Get
        End Property
        
        Public ReadOnly Property KeLumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeLum
            End Get
        End Property
        
        Public ReadOnly Property NubColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNub
            End Get
        End Property
        
        Public ReadOnly Property TaireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaire
            End Get
        End Property
        
        Public ReadOnly Property VelVientoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVelViento
            End Get
        End Property
        
        Public ReadOnly Property ncHSWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnncHSW
            End Get
        End Property
        
        Public ReadOnly Property ncHumRelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnncHumRel
            End Get
        End Property
        
        Public ReadOnly Property ncNubColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnncNub
            End Get
        End Property
        
        Public ReadOnly Property ncTaireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnncTaire
            End Get
        End Property
        
        Public ReadOnly Property ncVelVientoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnncVelViento
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_TemperaturaRow
            Get
                Return CType(Me.Rows(index),MC_TemperaturaRow)
            End Get
        End Property
        
        Public Event MC_TemperaturaRowChanging As MC_TemperaturaRowChangeEventHandler
        
        Public Event MC_TemperaturaRowChanged As MC_TemperaturaRowChangeEventHandler
        
        Public Event MC_TemperaturaRowDeleting As MC_TemperaturaRowChangeEventHandler
        
        Public Event MC_TemperaturaRowDeleted As MC_TemperaturaRowChangeEventHandler
        
        Public Function FindByCodEscenariogtCodOrigenEpiHipolimnion(ByVal CodEscenario As Integer, ByVal gtCodOrigen As Integer, ByVal EpiHipolimnion As Boolean) As MC_TemperaturaRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, gtCodOrigen, EpiHipolimnion}),MC_TemperaturaRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_TemperaturaDataTable = CType(MyBase.Clone,MC_TemperaturaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_TemperaturaDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columngtCodOrigen = MyBase.Columns("gtCodOrigen")
            Me.columntempBase = MyBase.Columns("tempBase")
            Me.columnCoefIntercCalor = MyBase.Columns("CoefIntercCalor")
            Me.columnnumeroCurva = MyBase.Columns("numeroCurva")
            Me.columnEpiHipolimnion = MyBase.Columns("EpiHipolimnion")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnHSW = MyBase.Columns("HSW")
            Me.columnHumRel = MyBase.Columns("HumRel")
            Me.columnKeLum = MyBase.Columns("KeLum")
            Me.columnNub = MyBase.Columns("Nub")
            Me.columnTaire = MyBase.Columns("Taire")
            Me.columnVelViento = MyBase.Columns("VelViento")
            Me.columnncHSW = MyBase.Columns("ncHSW")
            Me.columnncHumRel = MyBase.Columns("ncHumRel")
            Me.columnncNub = MyBase.Columns("ncNub")
            Me.columnncTaire = MyBase.Columns("ncTaire")
            Me.columnncVelViento = MyBase.Columns("ncVelViento")
        End Sub
        
        Private Sub InitClass()
            Me.columngtCodOrigen = New Global.System.Data.DataColumn("gtCodOrigen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtCodOrigen)
            Me.columntempBase = New Global.System.Data.DataColumn("tempBase", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntempBase)
            Me.columnCoefIntercCalor = New Global.System.Data.DataColumn("CoefIntercCalor", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoefIntercCalor)
            Me.columnnumeroCurva = New Global.System.Data.DataColumn("numeroCurva", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeroCurva)
            Me.columnEpiHipolimnion = New Global.System.Data.DataColumn("EpiHipolimnion", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEpiHipolimnion)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnHSW = New Global.System.Data.DataColumn("HSW", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSW)
            Me.columnHumRel = New Global.System.Data.DataColumn("HumRel", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHumRel)
            Me.columnKeLum = New Global.System.Data.DataColumn("KeLum", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeLum)
            Me.columnNub = New Global.System.Data.DataColumn("Nub", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNub)
            Me.columnTaire = New Global.System.Data.DataColumn("Taire", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaire)
            Me.columnVelViento = New Global.System.Data.DataColumn("VelViento", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVelViento)
            Me.columnncHSW = New Global.System.Data.DataColumn("ncHSW", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnncHSW)
            Me.columnncHumRel = New Global.System.Data.DataColumn("ncHumRel", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnncHumRel)
            Me.columnncNub = New Global.System.Data.DataColumn("ncNub", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnncNub)
            Me.columnncTaire = New Global.System.Data.DataColumn("ncTaire", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnncTaire)
            Me.columnncVelViento = New Global.System.Data.DataColumn("ncVelViento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnncVelViento)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columngtCodOrigen, Me.columnEpiHipolimnion}, true))
            Me.columngtCodOrigen.AllowDBNull = false
            Me.columnEpiHipolimnion.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewMC_TemperaturaRow() As MC_TemperaturaRow
            Return CType(Me.NewRow,MC_TemperaturaRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_TemperaturaRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_TemperaturaRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_TemperaturaRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_TemperaturaRowChanged(Me, New MC_TemperaturaRowChangeEvent(CType(e.Row,MC_TemperaturaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_TemperaturaRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_TemperaturaRowChanging(Me, New MC_TemperaturaRowChangeEvent(CType(e.Row,MC_TemperaturaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_TemperaturaRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_TemperaturaRowDeleted(Me, New MC_TemperaturaRowChangeEvent(CType(e.Row,MC_TemperaturaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_TemperaturaRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_TemperaturaRowDeleting(Me, New MC_TemperaturaRowChangeEvent(CType(e.Row,MC_TemperaturaRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_TemperaturaRow(ByVal row As MC_TemperaturaRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_TemperaturaDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MCDatosGeneralesContaminantesDataTable
        Inherits Global.System.Data.TypedTableBase(Of MCDatosGeneralesContaminantesRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnIdCont As Global.System.Data.DataColumn
        
        Private columnNombreContaminante As Global.System.Data.DataColumn
        
        Private columnValorTectaContaminante As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MCDatosGeneralesContaminantes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property IdContColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCont
            End Get
        End Property
        
        Public ReadOnly Property NombreContaminanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreContaminante
            End Get
        End Property
        
        Public ReadOnly Property ValorTectaContaminanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValorTectaContaminante
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MCDatosGeneralesContaminantesRow
            Get
                Return CType(Me.Rows(index),MCDatosGeneralesContaminantesRow)
            End Get
        End Property
        
        Public Event MCDatosGeneralesContaminantesRowChanging As MCDatosGeneralesContaminantesRowChangeEventHandler
        
        Public Event MCDatosGeneralesContaminantesRowChanged As MCDatosGeneralesContaminantesRowChangeEventHandler
        
        Public Event MCDatosGeneralesContaminantesRowDeleting As MCDatosGeneralesContaminantesRowChangeEventHandler
        
        Public Event MCDatosGeneralesContaminantesRowDeleted As MCDatosGeneralesContaminantesRowChangeEventHandler
        
        Public Function FindByCodEscenarioIdCont(ByVal CodEscenario As Integer, ByVal IdCont As Integer) As MCDatosGeneralesContaminantesRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, IdCont}),MCDatosGeneralesContaminantesRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MCDatosGeneralesContaminantesDataTable = CType(MyBase.Clone,MCDatosGeneralesContaminantesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MCDatosGeneralesContaminantesDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnIdCont = MyBase.Columns("IdCont")
            Me.columnNombreContaminante = MyBase.Columns("NombreContaminante")
            Me.columnValorTectaContaminante = MyBase.Columns("ValorTectaContaminante")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnIdCont = New Global.System.Data.DataColumn("IdCont", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdCont)
            Me.columnNombreContaminante = New Global.System.Data.DataColumn("NombreContaminante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreContaminante)
            Me.columnValorTectaContaminante = New Global.System.Data.DataColumn("ValorTectaContaminante", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValorTectaContaminante)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnIdCont}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnIdCont.AllowDBNull = false
            Me.columnNombreContaminante.MaxLength = 50
        End Sub
        
        Public Function NewMCDatosGeneralesContaminantesRow() As MCDatosGeneralesContaminantesRow
            Return CType(Me.NewRow,MCDatosGeneralesContaminantesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MCDatosGeneralesContaminantesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MCDatosGeneralesContaminantesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MCDatosGeneralesContaminantesRowChangedEvent) Is Nothing) Then
                RaiseEvent MCDatosGeneralesContaminantesRowChanged(Me, New MCDatosGeneralesContaminantesRowChangeEvent(CType(e.Row,MCDatosGeneralesContaminantesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MCDatosGeneralesContaminantesRowChangingEvent) Is Nothing) Then
                RaiseEvent MCDatosGeneralesContaminantesRowChanging(Me, New MCDatosGeneralesContaminantesRowChangeEvent(CType(e.Row,MCDatosGeneralesContaminantesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MCDatosGeneralesContaminantesRowDeletedEvent) Is Nothing) Then
                RaiseEvent MCDatosGeneralesContaminantesRowDeleted(Me, New MCDatosGeneralesContaminantesRowChangeEvent(CType(e.Row,MCDatosGeneralesContaminantesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MCDatosGeneralesContaminantesRowDeletingEvent) Is Nothing) Then
                RaiseEvent MCDatosGeneralesContaminantesRowDeleting(Me, New MCDatosGeneralesContaminantesRowChangeEvent(CType(e.Row,MCDatosGeneralesContaminantesRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMCDatosGeneralesContaminantesRow(ByVal row As MCDatosGeneralesContaminantesRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MCDatosGeneralesContaminantesDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_ContaminantesArbitrariosDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_ContaminantesArbitrariosRow)
        
        Private columngtCodOrigen As Global.System.Data.DataColumn
        
        Private columncodCtte As Global.System.Data.DataColumn
        
        Private columnContaminante As Global.System.Data.DataColumn
        
        Private columnctteDegradacion As Global.System.Data.DataColumn
        
        Private columnvelocSediment As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_ContaminantesArbitrarios"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property gtCodOrigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngtCodOrigen
            End Get
        End Property
        
        Public ReadOnly Property codCtteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodCtte
            End Get
        End Property
        
        Public ReadOnly Property ContaminanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContaminante
            End Get
        End Property
        
        Public ReadOnly Property ctteDegradacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnctteDegradacion
            End Get
        End Property
        
        Public ReadOnly Property velocSedimentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvelocSediment
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_ContaminantesArbitrariosRow
            Get
                Return CType(Me.Rows(index),MC_ContaminantesArbitrariosRow)
            End Get
        End Property
        
        Public Event MC_ContaminantesArbitrariosRowChanging As MC_ContaminantesArbitrariosRowChangeEventHandler
        
        Public Event MC_ContaminantesArbitrariosRowChanged As MC_ContaminantesArbitrariosRowChangeEventHandler
        
        Public Event MC_ContaminantesArbitrariosRowDeleting As MC_ContaminantesArbitrariosRowChangeEventHandler
        
        Public Event MC_ContaminantesArbitrariosRowDeleted As MC_ContaminantesArbitrariosRowChangeEventHandler
        
        Public Function FindByCodEscenariogtCodOrigencodCtte(ByVal CodEscenario As Integer, ByVal gtCodOrigen As Integer, ByVal codCtte As Integer) As MC_ContaminantesArbitrariosRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, gtCodOrigen, codCtte}),MC_ContaminantesArbitrariosRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_ContaminantesArbitrariosDataTable = CType(MyBase.Clone,MC_ContaminantesArbitrariosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_ContaminantesArbitrariosDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columngtCodOrigen = MyBase.Columns("gtCodOrigen")
            Me.columncodCtte = MyBase.Columns("codCtte")
            Me.columnContaminante = MyBase.Columns("Contaminante")
            Me.columnctteDegradacion = MyBase.Columns("ctteDegradacion")
            Me.columnvelocSediment = MyBase.Columns("velocSediment")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
        End Sub
        
        Private Sub InitClass()
            Me.columngtCodOrigen = New Global.System.Data.DataColumn("gtCodOrigen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngtCodOrigen)
            Me.columncodCtte = New Global.System.Data.DataColumn("codCtte", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodCtte)
            Me.columnContaminante = New Global.System.Data.DataColumn("Contaminante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContaminante)
            Me.columnctteDegradacion = New Global.System.Data.DataColumn("ctteDegradacion", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnctteDegradacion)
            Me.columnvelocSediment = New Global.System.Data.DataColumn("velocSediment", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvelocSediment)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columngtCodOrigen, Me.columncodCtte}, true))
            Me.columngtCodOrigen.AllowDBNull = false
            Me.columncodCtte.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewMC_ContaminantesArbitrariosRow() As MC_ContaminantesArbitrariosRow
            Return CType(Me.NewRow,MC_ContaminantesArbitrariosRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_ContaminantesArbitrariosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_ContaminantesArbitrariosRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_ContaminantesArbitrariosRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_ContaminantesArbitrariosRowChanged(Me, New MC_ContaminantesArbitrariosRowChangeEvent(CType(e.Row,MC_ContaminantesArbitrariosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_ContaminantesArbitrariosRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_ContaminantesArbitrariosRowChanging(Me, New MC_ContaminantesArbitrariosRowChangeEvent(CType(e.Row,MC_ContaminantesArbitrariosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_ContaminantesArbitrariosRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_ContaminantesArbitrariosRowDeleted(Me, New MC_ContaminantesArbitrariosRowChangeEvent(CType(e.Row,MC_ContaminantesArbitrariosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_ContaminantesArbitrariosRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_ContaminantesArbitrariosRowDeleting(Me, New MC_ContaminantesArbitrariosRowChangeEvent(CType(e.Row,MC_ContaminantesArbitrariosRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_ContaminantesArbitrariosRow(ByVal row As MC_ContaminantesArbitrariosRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_ContaminantesArbitrariosDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ElementosTiposDataTable
        Inherits Global.System.Data.TypedTableBase(Of ElementosTiposRow)
        
        Private columnCodTipoElem As Global.System.Data.DataColumn
        
        Private columnNombre As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ElementosTipos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodTipoElemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodTipoElem
            End Get
        End Property
        
        Public ReadOnly Property NombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombre
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As ElementosTiposRow
            Get
                Return CType(Me.Rows(index),ElementosTiposRow)
            End Get
        End Property
        
        Public Event ElementosTiposRowChanging As ElementosTiposRowChangeEventHandler
        
        Public Event ElementosTiposRowChanged As ElementosTiposRowChangeEventHandler
        
        Public Event ElementosTiposRowDeleting As ElementosTiposRowChangeEventHandler
        
        Public Event ElementosTiposRowDeleted As ElementosTiposRowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ElementosTiposDataTable = CType(MyBase.Clone,ElementosTiposDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ElementosTiposDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodTipoElem = MyBase.Columns("CodTipoElem")
            Me.columnNombre = MyBase.Columns("Nombre")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodTipoElem = New Global.System.Data.DataColumn("CodTipoElem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodTipoElem)
            Me.columnNombre = New Global.System.Data.DataColumn("Nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombre)
        End Sub
        
        Public Function NewElementosTiposRow() As ElementosTiposRow
            Return CType(Me.NewRow,ElementosTiposRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ElementosTiposRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ElementosTiposRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ElementosTiposRowChangedEvent) Is Nothing) Then
                RaiseEvent ElementosTiposRowChanged(Me, New ElementosTiposRowChangeEvent(CType(e.Row,ElementosTiposRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ElementosTiposRowChangingEvent) Is Nothing) Then
                RaiseEvent ElementosTiposRowChanging(Me, New ElementosTiposRowChangeEvent(CType(e.Row,ElementosTiposRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ElementosTiposRowDeletedEvent) Is Nothing) Then
                RaiseEvent ElementosTiposRowDeleted(Me, New ElementosTiposRowChangeEvent(CType(e.Row,ElementosTiposRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ElementosTiposRowDeletingEvent) Is Nothing) Then
                RaiseEvent ElementosTiposRowDeleting(Me, New ElementosTiposRowChangeEvent(CType(e.Row,ElementosTiposRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveElementosTiposRow(ByVal row As ElementosTiposRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "ElementosTiposDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_ContaminacionDifusaDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_ContaminacionDifusaRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columncodOrigen As Global.System.Data.DataColumn
        
        Private columnTipoContam As Global.System.Data.DataColumn
        
        Private columnContaminante As Global.System.Data.DataColumn
        
        Private columncarga As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_ContaminacionDifusa"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property codOrigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodOrigen
            End Get
        End Property
        
        Public ReadOnly Property TipoContamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoContam
            End Get
        End Property
        
        Public ReadOnly Property ContaminanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContaminante
            End Get
        End Property
        
        Public ReadOnly Property cargaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncarga
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_ContaminacionDifusaRow
            Get
                Return CType(Me.Rows(index),MC_ContaminacionDifusaRow)
            End Get
        End Property
        
        Public Event MC_ContaminacionDifusaRowChanging As MC_ContaminacionDifusaRowChangeEventHandler
        
        Public Event MC_ContaminacionDifusaRowChanged As MC_ContaminacionDifusaRowChangeEventHandler
        
        Public Event MC_ContaminacionDifusaRowDeleting As MC_ContaminacionDifusaRowChangeEventHandler
        
        Public Event MC_ContaminacionDifusaRowDeleted As MC_ContaminacionDifusaRowChangeEventHandler
        
        Public Function FindByCodEscenariocodOrigenTipoContam(ByVal CodEscenario As Integer, ByVal codOrigen As Integer, ByVal TipoContam As Integer) As MC_ContaminacionDifusaRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, codOrigen, TipoContam}),MC_ContaminacionDifusaRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_ContaminacionDifusaDataTable = CType(MyBase.Clone,MC_ContaminacionDifusaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_ContaminacionDifusaDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columncodOrigen = MyBase.Columns("codOrigen")
            Me.columnTipoContam = MyBase.Columns("TipoContam")
            Me.columnContaminante = MyBase.Columns("Contaminante")
            Me.columncarga = MyBase.Columns("carga")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columncodOrigen = New Global.System.Data.DataColumn("codOrigen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodOrigen)
            Me.columnTipoContam = New Global.System.Data.DataColumn("TipoContam", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoContam)
            Me.columnContaminante = New Global.System.Data.DataColumn("Contaminante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContaminante)
            Me.columncarga = New Global.System.Data.DataColumn("carga", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncarga)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columncodOrigen, Me.columnTipoContam}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columncodOrigen.AllowDBNull = false
            Me.columnTipoContam.AllowDBNull = false
        End Sub
        
        Public Function NewMC_ContaminacionDifusaRow() As MC_ContaminacionDifusaRow
            Return CType(Me.NewRow,MC_ContaminacionDifusaRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_ContaminacionDifusaRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_ContaminacionDifusaRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_ContaminacionDifusaRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_ContaminacionDifusaRowChanged(Me, New MC_ContaminacionDifusaRowChangeEvent(CType(e.Row,MC_ContaminacionDifusaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_ContaminacionDifusaRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_ContaminacionDifusaRowChanging(Me, New MC_ContaminacionDifusaRowChangeEvent(CType(e.Row,MC_ContaminacionDifusaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_ContaminacionDifusaRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_ContaminacionDifusaRowDeleted(Me, New MC_ContaminacionDifusaRowChangeEvent(CType(e.Row,MC_ContaminacionDifusaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_ContaminacionDifusaRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_ContaminacionDifusaRowDeleting(Me, New MC_ContaminacionDifusaRowChangeEvent(CType(e.Row,MC_ContaminacionDifusaRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_ContaminacionDifusaRow(ByVal row As MC_ContaminacionDifusaRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_ContaminacionDifusaDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AcuifAEPozosDataTable
        Inherits Global.System.Data.TypedTableBase(Of AcuifAEPozosRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodAcu As Global.System.Data.DataColumn
        
        Private columnCODAcElem As Global.System.Data.DataColumn
        
        Private columnx As Global.System.Data.DataColumn
        
        Private columny As Global.System.Data.DataColumn
        
        Private columnvalor As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AcuifAEPozos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodAcuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodAcu
            End Get
        End Property
        
        Public ReadOnly Property CODAcElemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODAcElem
            End Get
        End Property
        
        Public ReadOnly Property xColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnx
            End Get
        End Property
        
        Public ReadOnly Property yColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columny
            End Get
        End Property
        
        Public ReadOnly Property valorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalor
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As AcuifAEPozosRow
            Get
                Return CType(Me.Rows(index),AcuifAEPozosRow)
            End Get
        End Property
        
        Public Event AcuifAEPozosRowChanging As AcuifAEPozosRowChangeEventHandler
        
        Public Event AcuifAEPozosRowChanged As AcuifAEPozosRowChangeEventHandler
        
        Public Event AcuifAEPozosRowDeleting As AcuifAEPozosRowChangeEventHandler
        
        Public Event AcuifAEPozosRowDeleted As AcuifAEPozosRowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AcuifAEPozosDataTable = CType(MyBase.Clone,AcuifAEPozosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AcuifAEPozosDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodAcu = MyBase.Columns("CodAcu")
            Me.columnCODAcElem = MyBase.Columns("CODAcElem")
            Me.columnx = MyBase.Columns("x")
            Me.columny = MyBase.Columns("y")
            Me.columnvalor = MyBase.Columns("valor")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodAcu = New Global.System.Data.DataColumn("CodAcu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodAcu)
            Me.columnCODAcElem = New Global.System.Data.DataColumn("CODAcElem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODAcElem)
            Me.columnx = New Global.System.Data.DataColumn("x", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnx)
            Me.columny = New Global.System.Data.DataColumn("y", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columny)
            Me.columnvalor = New Global.System.Data.DataColumn("valor", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalor)
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodAcu.AllowDBNull = false
            Me.columnCODAcElem.AllowDBNull = false
        End Sub
        
        Public Function NewAcuifAEPozosRow() As AcuifAEPozosRow
            Return CType(Me.NewRow,AcuifAEPozosRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AcuifAEPozosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AcuifAEPozosRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AcuifAEPozosRowChangedEvent) Is Nothing) Then
                RaiseEvent AcuifAEPozosRowChanged(Me, New AcuifAEPozosRowChangeEvent(CType(e.Row,AcuifAEPozosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AcuifAEPozosRowChangingEvent) Is Nothing) Then
                RaiseEvent AcuifAEPozosRowChanging(Me, New AcuifAEPozosRowChangeEvent(CType(e.Row,AcuifAEPozosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AcuifAEPozosRowDeletedEvent) Is Nothing) Then
                RaiseEvent AcuifAEPozosRowDeleted(Me, New AcuifAEPozosRowChangeEvent(CType(e.Row,AcuifAEPozosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AcuifAEPozosRowDeletingEvent) Is Nothing) Then
                RaiseEvent AcuifAEPozosRowDeleting(Me, New AcuifAEPozosRowChangeEvent(CType(e.Row,AcuifAEPozosRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveAcuifAEPozosRow(ByVal row As AcuifAEPozosRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "AcuifAEPozosDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_CondInicialDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_CondInicialRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columncodOrigen As Global.System.Data.DataColumn
        
        Private columnTipoContam As Global.System.Data.DataColumn
        
        Private columncarga1 As Global.System.Data.DataColumn
        
        Private columncargaHipo As Global.System.Data.DataColumn
        
        Private columnContaminante As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_CondInicial"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property codOrigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodOrigen
            End Get
        End Property
        
        Public ReadOnly Property TipoContamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoContam
            End Get
        End Property
        
        Public ReadOnly Property carga1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncarga1
            End Get
        End Property
        
        Public ReadOnly Property cargaHipoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncargaHipo
            End Get
        End Property
        
        Public ReadOnly Property ContaminanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContaminante
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_CondInicialRow
            Get
                Return CType(Me.Rows(index),MC_CondInicialRow)
            End Get
        End Property
        
        Public Event MC_CondInicialRowChanging As MC_CondInicialRowChangeEventHandler
        
        Public Event MC_CondInicialRowChanged As MC_CondInicialRowChangeEventHandler
        
        Public Event MC_CondInicialRowDeleting As MC_CondInicialRowChangeEventHandler
        
        Public Event MC_CondInicialRowDeleted As MC_CondInicialRowChangeEventHandler
        
        Public Function FindByCodEscenariocodOrigenTipoContam(ByVal CodEscenario As Integer, ByVal codOrigen As Integer, ByVal TipoContam As Integer) As MC_CondInicialRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, codOrigen, TipoContam}),MC_CondInicialRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_CondInicialDataTable = CType(MyBase.Clone,MC_CondInicialDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_CondInicialDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columncodOrigen = MyBase.Columns("codOrigen")
            Me.columnTipoContam = MyBase.Columns("TipoContam")
            Me.columncarga1 = MyBase.Columns("carga1")
            Me.columncargaHipo = MyBase.Columns("cargaHipo")
            Me.columnContaminante = MyBase.Columns("Contaminante")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columncodOrigen = New Global.System.Data.DataColumn("codOrigen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodOrigen)
            Me.columnTipoContam = New Global.System.Data.DataColumn("TipoContam", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoContam)
            Me.columncarga1 = New Global.System.Data.DataColumn("carga1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncarga1)
            Me.columncargaHipo = New Global.System.Data.DataColumn("cargaHipo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncargaHipo)
            Me.columnContaminante = New Global.System.Data.DataColumn("Contaminante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContaminante)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columncodOrigen, Me.columnTipoContam}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columncodOrigen.AllowDBNull = false
            Me.columnTipoContam.AllowDBNull = false
        End Sub
        
        Public Function NewMC_CondInicialRow() As MC_CondInicialRow
            Return CType(Me.NewRow,MC_CondInicialRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_CondInicialRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_CondInicialRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_CondInicialRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_CondInicialRowChanged(Me, New MC_CondInicialRowChangeEvent(CType(e.Row,MC_CondInicialRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_CondInicialRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_CondInicialRowChanging(Me, New MC_CondInicialRowChangeEvent(CType(e.Row,MC_CondInicialRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_CondInicialRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_CondInicialRowDeleted(Me, New MC_CondInicialRowChangeEvent(CType(e.Row,MC_CondInicialRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_CondInicialRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_CondInicialRowDeleting(Me, New MC_CondInicialRowChangeEvent(CType(e.Row,MC_CondInicialRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_CondInicialRow(ByVal row As MC_CondInicialRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_CondInicialDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AcuifMatrizdePasoDataTable
        Inherits Global.System.Data.TypedTableBase(Of AcuifMatrizdePasoRow)
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCODAcElem As Global.System.Data.DataColumn
        
        Private columnIndiceAutoValor As Global.System.Data.DataColumn
        
        Private columnValor As Global.System.Data.DataColumn
        
        Private columnIndice2 As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AcuifMatrizdePaso"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CODAcElemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODAcElem
            End Get
        End Property
        
        Public ReadOnly Property IndiceAutoValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndiceAutoValor
            End Get
        End Property
        
        Public ReadOnly Property ValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor
            End Get
        End Property
        
        Public ReadOnly Property Indice2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndice2
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As AcuifMatrizdePasoRow
            Get
                Return CType(Me.Rows(index),AcuifMatrizdePasoRow)
            End Get
        End Property
        
        Public Event AcuifMatrizdePasoRowChanging As AcuifMatrizdePasoRowChangeEventHandler
        
        Public Event AcuifMatrizdePasoRowChanged As AcuifMatrizdePasoRowChangeEventHandler
        
        Public Event AcuifMatrizdePasoRowDeleting As AcuifMatrizdePasoRowChangeEventHandler
        
        Public Event AcuifMatrizdePasoRowDeleted As AcuifMatrizdePasoRowChangeEventHandler
        
        Public Overloads Sub AddAcuifMatrizdePasoRow(ByVal row As AcuifMatrizdePasoRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddAcuifMatrizdePasoRow( _
                    ByVal CodElemento As Integer,  _
                    ByVal CodEscenario As Integer,  _
                    ByVal CODAcElem As Integer,  _
                    ByVal IndiceAutoValor As Integer,  _
                    ByVal Valor As Single,  _
                    ByVal Indice2 As Integer) As AcuifMatrizdePasoRow
            Dim rowAcuifMatrizdePasoRow As AcuifMatrizdePasoRow = CType(Me.NewRow,AcuifMatrizdePasoRow)
            Dim columnValuesArray() As Object = New Object() {CodElemento, CodEscenario, CODAcElem, IndiceAutoValor, Valor, Indice2}
            rowAcuifMatrizdePasoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAcuifMatrizdePasoRow)
            Return rowAcuifMatrizdePasoRow
        End Function
        
        Public Function FindByCodEscenarioCodElementoCODAcElemIndiceAutoValorIndice2(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal CODAcElem As Integer, ByVal IndiceAutoValor As Integer, ByVal Indice2 As Integer) As AcuifMatrizdePasoRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodElemento, CODAcElem, IndiceAutoValor, Indice2}),AcuifMatrizdePasoRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AcuifMatrizdePasoDataTable = CType(MyBase.Clone,AcuifMatrizdePasoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AcuifMatrizdePasoDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCODAcElem = MyBase.Columns("CODAcElem")
            Me.columnIndiceAutoValor = MyBase.Columns("IndiceAutoValor")
            Me.columnValor = MyBase.Columns("Valor")
            Me.columnIndice2 = MyBase.Columns("Indice2")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCODAcElem = New Global.System.Data.DataColumn("CODAcElem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODAcElem)
            Me.columnIndiceAutoValor = New Global.System.Data.DataColumn("IndiceAutoValor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndiceAutoValor)
            Me.columnValor = New Global.System.Data.DataColumn("Valor", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor)
            Me.columnIndice2 = New Global.System.Data.DataColumn("Indice2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndice2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodElemento, Me.columnCODAcElem, Me.columnIndiceAutoValor, Me.columnIndice2}, true))
            Me.columnCodElemento.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCODAcElem.AllowDBNull = false
            Me.columnIndiceAutoValor.AllowDBNull = false
            Me.columnIndice2.AllowDBNull = false
        End Sub
        
        Public Function NewAcuifMatrizdePasoRow() As AcuifMatrizdePasoRow
            Return CType(Me.NewRow,AcuifMatrizdePasoRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AcuifMatrizdePasoRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AcuifMatrizdePasoRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AcuifMatrizdePasoRowChangedEvent) Is Nothing) Then
                RaiseEvent AcuifMatrizdePasoRowChanged(Me, New AcuifMatrizdePasoRowChangeEvent(CType(e.Row,AcuifMatrizdePasoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AcuifMatrizdePasoRowChangingEvent) Is Nothing) Then
                RaiseEvent AcuifMatrizdePasoRowChanging(Me, New AcuifMatrizdePasoRowChangeEvent(CType(e.Row,AcuifMatrizdePasoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AcuifMatrizdePasoRowDeletedEvent) Is Nothing) Then
                RaiseEvent AcuifMatrizdePasoRowDeleted(Me, New AcuifMatrizdePasoRowChangeEvent(CType(e.Row,AcuifMatrizdePasoRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AcuifMatrizdePasoRowDeletingEvent) Is Nothing) Then
                RaiseEvent AcuifMatrizdePasoRowDeleting(Me, New AcuifMatrizdePasoRowChangeEvent(CType(e.Row,AcuifMatrizdePasoRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveAcuifMatrizdePasoRow(ByVal row As AcuifMatrizdePasoRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "AcuifMatrizdePasoDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TAuxAccElemDataTable
        Inherits Global.System.Data.TypedTableBase(Of TAuxAccElemRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodAcu As Global.System.Data.DataColumn
        
        Private columnCODAcElem As Global.System.Data.DataColumn
        
        Private columnNOMBRE As Global.System.Data.DataColumn
        
        Private columnTipoAE As Global.System.Data.DataColumn
        
        Private columnXG As Global.System.Data.DataColumn
        
        Private columnYG As Global.System.Data.DataColumn
        
        Private columnLx As Global.System.Data.DataColumn
        
        Private columnLy As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TAuxAccElem"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodAcuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodAcu
            End Get
        End Property
        
        Public ReadOnly Property CODAcElemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODAcElem
            End Get
        End Property
        
        Public ReadOnly Property NOMBREColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOMBRE
            End Get
        End Property
        
        Public ReadOnly Property TipoAEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoAE
            End Get
        End Property
        
        Public ReadOnly Property XGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXG
            End Get
        End Property
        
        Public ReadOnly Property YGColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYG
            End Get
        End Property
        
        Public ReadOnly Property LxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLx
            End Get
        End Property
        
        Public ReadOnly Property LyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLy
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TAuxAccElemRow
            Get
                Return CType(Me.Rows(index),TAuxAccElemRow)
            End Get
        End Property
        
        Public Event TAuxAccElemRowChanging As TAuxAccElemRowChangeEventHandler
        
        Public Event TAuxAccElemRowChanged As TAuxAccElemRowChangeEventHandler
        
        Public Event TAuxAccElemRowDeleting As TAuxAccElemRowChangeEventHandler
        
        Public Event TAuxAccElemRowDeleted As TAuxAccElemRowChangeEventHandler
        
        Public Overloads Sub AddTAuxAccElemRow(ByVal row As TAuxAccElemRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddTAuxAccElemRow( _
                    ByVal CodEscenario As Integer,  _
                    ByVal CodAcu As Integer,  _
                    ByVal CODAcElem As Integer,  _
                    ByVal NOMBRE As String,  _
                    ByVal TipoAE As Integer,  _
                    ByVal XG As Single,  _
                    ByVal YG As Single,  _
                    ByVal Lx As Single,  _
                    ByVal Ly As Single) As TAuxAccElemRow
            Dim rowTAuxAccElemRow As TAuxAccElemRow = CType(Me.NewRow,TAuxAccElemRow)
            Dim columnValuesArray() As Object = New Object() {CodEscenario, CodAcu, CODAcElem, NOMBRE, TipoAE, XG, YG, Lx, Ly}
            rowTAuxAccElemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTAuxAccElemRow)
            Return rowTAuxAccElemRow
        End Function
        
        Public Function FindByCodEscenarioCodAcuCODAcElem(ByVal CodEscenario As Integer, ByVal CodAcu As Integer, ByVal CODAcElem As Integer) As TAuxAccElemRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodAcu, CODAcElem}),TAuxAccElemRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TAuxAccElemDataTable = CType(MyBase.Clone,TAuxAccElemDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TAuxAccElemDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodAcu = MyBase.Columns("CodAcu")
            Me.columnCODAcElem = MyBase.Columns("CODAcElem")
            Me.columnNOMBRE = MyBase.Columns("NOMBRE")
            Me.columnTipoAE = MyBase.Columns("TipoAE")
            Me.columnXG = MyBase.Columns("XG")
            Me.columnYG = MyBase.Columns("YG")
            Me.columnLx = MyBase.Columns("Lx")
            Me.columnLy = MyBase.Columns("Ly")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodAcu = New Global.System.Data.DataColumn("CodAcu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodAcu)
            Me.columnCODAcElem = New Global.System.Data.DataColumn("CODAcElem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODAcElem)
            Me.columnNOMBRE = New Global.System.Data.DataColumn("NOMBRE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOMBRE)
            Me.columnTipoAE = New Global.System.Data.DataColumn("TipoAE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoAE)
            Me.columnXG = New Global.System.Data.DataColumn("XG", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXG)
            Me.columnYG = New Global.System.Data.DataColumn("YG", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYG)
            Me.columnLx = New Global.System.Data.DataColumn("Lx", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLx)
            Me.columnLy = New Global.System.Data.DataColumn("Ly", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLy)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodAcu, Me.columnCODAcElem}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodAcu.AllowDBNull = false
            Me.columnCODAcElem.AllowDBNull = false
            Me.columnNOMBRE.MaxLength = 255
        End Sub
        
        Public Function NewTAuxAccElemRow() As TAuxAccElemRow
            Return CType(Me.NewRow,TAuxAccElemRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TAuxAccElemRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TAuxAccElemRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TAuxAccElemRowChangedEvent) Is Nothing) Then
                RaiseEvent TAuxAccElemRowChanged(Me, New TAuxAccElemRowChangeEvent(CType(e.Row,TAuxAccElemRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TAuxAccElemRowChangingEvent) Is Nothing) Then
                RaiseEvent TAuxAccElemRowChanging(Me, New TAuxAccElemRowChangeEvent(CType(e.Row,TAuxAccElemRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TAuxAccElemRowDeletedEvent) Is Nothing) Then
                RaiseEvent TAuxAccElemRowDeleted(Me, New TAuxAccElemRowChangeEvent(CType(e.Row,TAuxAccElemRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TAuxAccElemRowDeletingEvent) Is Nothing) Then
                RaiseEvent TAuxAccElemRowDeleting(Me, New TAuxAccElemRowChangeEvent(CType(e.Row,TAuxAccElemRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTAuxAccElemRow(ByVal row As TAuxAccElemRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TAuxAccElemDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_TAuxArchivosDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_TAuxArchivosRow)
        
        Private columnCodDato As Global.System.Data.DataColumn
        
        Private columnColumna As Global.System.Data.DataColumn
        
        Private columnTitulo As Global.System.Data.DataColumn
        
        Private columnTipoDato As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_TAuxArchivos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodDatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDato
            End Get
        End Property
        
        Public ReadOnly Property ColumnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumna
            End Get
        End Property
        
        Public ReadOnly Property TituloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitulo
            End Get
        End Property
        
        Public ReadOnly Property TipoDatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDato
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_TAuxArchivosRow
            Get
                Return CType(Me.Rows(index),MC_TAuxArchivosRow)
            End Get
        End Property
        
        Public Event MC_TAuxArchivosRowChanging As MC_TAuxArchivosRowChangeEventHandler
        
        Public Event MC_TAuxArchivosRowChanged As MC_TAuxArchivosRowChangeEventHandler
        
        Public Event MC_TAuxArchivosRowDeleting As MC_TAuxArchivosRowChangeEventHandler
        
        Public Event MC_TAuxArchivosRowDeleted As MC_TAuxArchivosRowChangeEventHandler
        
        Public Function FindByCodEscenarioCodDatoTipoDato(ByVal CodEscenario As Integer, ByVal CodDato As Integer, ByVal TipoDato As Integer) As MC_TAuxArchivosRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodDato, TipoDato}),MC_TAuxArchivosRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_TAuxArchivosDataTable = CType(MyBase.Clone,MC_TAuxArchivosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_TAuxArchivosDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodDato = MyBase.Columns("CodDato")
            Me.columnColumna = MyBase.Columns("Columna")
            Me.columnTitulo = MyBase.Columns("Titulo")
            Me.columnTipoDato = MyBase.Columns("TipoDato")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodDato = New Global.System.Data.DataColumn("CodDato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDato)
            Me.columnColumna = New Global.System.Data.DataColumn("Columna", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColumna)
            Me.columnTitulo = New Global.System.Data.DataColumn("Titulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitulo)
            Me.columnTipoDato = New Global.System.Data.DataColumn("TipoDato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDato)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodDato, Me.columnTipoDato}, true))
            Me.columnCodDato.AllowDBNull = false
            Me.columnTitulo.MaxLength = 255
            Me.columnTipoDato.AllowDBNull = false
            Me.columnCodEscenario.AllowDBNull = false
        End Sub
        
        Public Function NewMC_TAuxArchivosRow() As MC_TAuxArchivosRow
            Return CType(Me.NewRow,MC_TAuxArchivosRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_TAuxArchivosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_TAuxArchivosRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_TAuxArchivosRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_TAuxArchivosRowChanged(Me, New MC_TAuxArchivosRowChangeEvent(CType(e.Row,MC_TAuxArchivosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_TAuxArchivosRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_TAuxArchivosRowChanging(Me, New MC_TAuxArchivosRowChangeEvent(CType(e.Row,MC_TAuxArchivosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_TAuxArchivosRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_TAuxArchivosRowDeleted(Me, New MC_TAuxArchivosRowChangeEvent(CType(e.Row,MC_TAuxArchivosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_TAuxArchivosRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_TAuxArchivosRowDeleting(Me, New MC_TAuxArchivosRowChangeEvent(CType(e.Row,MC_TAuxArchivosRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_TAuxArchivosRow(ByVal row As MC_TAuxArchivosRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_TAuxArchivosDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_alarmasDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_alarmasRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodOrigen As Global.System.Data.DataColumn
        
        Private columncodElemMide As Global.System.Data.DataColumn
        
        Private columnnombre As Global.System.Data.DataColumn
        
        Private columntipo As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_alarmas"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodOrigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodOrigen
            End Get
        End Property
        
        Public ReadOnly Property codElemMideColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodElemMide
            End Get
        End Property
        
        Public ReadOnly Property nombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombre
            End Get
        End Property
        
        Public ReadOnly Property tipoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipo
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_alarmasRow
            Get
                Return CType(Me.Rows(index),MC_alarmasRow)
            End Get
        End Property
        
        Public Event MC_alarmasRowChanging As MC_alarmasRowChangeEventHandler
        
        Public Event MC_alarmasRowChanged As MC_alarmasRowChangeEventHandler
        
        Public Event MC_alarmasRowDeleting As MC_alarmasRowChangeEventHandler
        
        Public Event MC_alarmasRowDeleted As MC_alarmasRowChangeEventHandler
        
        Public Function FindByCodEscenariocodElemMideCodOrigen(ByVal CodEscenario As Integer, ByVal codElemMide As Integer, ByVal CodOrigen As Integer) As MC_alarmasRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, codElemMide, CodOrigen}),MC_alarmasRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_alarmasDataTable = CType(MyBase.Clone,MC_alarmasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_alarmasDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodOrigen = MyBase.Columns("CodOrigen")
            Me.columncodElemMide = MyBase.Columns("codElemMide")
            Me.columnnombre = MyBase.Columns("nombre")
            Me.columntipo = MyBase.Columns("tipo")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodOrigen = New Global.System.Data.DataColumn("CodOrigen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOrigen)
            Me.columncodElemMide = New Global.System.Data.DataColumn("codElemMide", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodElemMide)
            Me.columnnombre = New Global.System.Data.DataColumn("nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombre)
            Me.columntipo = New Global.System.Data.DataColumn("tipo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columncodElemMide, Me.columnCodOrigen}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodOrigen.AllowDBNull = false
            Me.columncodElemMide.AllowDBNull = false
            Me.columnnombre.MaxLength = 50
        End Sub
        
        Public Function NewMC_alarmasRow() As MC_alarmasRow
            Return CType(Me.NewRow,MC_alarmasRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_alarmasRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_alarmasRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_alarmasRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_alarmasRowChanged(Me, New MC_alarmasRowChangeEvent(CType(e.Row,MC_alarmasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_alarmasRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_alarmasRowChanging(Me, New MC_alarmasRowChangeEvent(CType(e.Row,MC_alarmasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_alarmasRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_alarmasRowDeleted(Me, New MC_alarmasRowChangeEvent(CType(e.Row,MC_alarmasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_alarmasRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_alarmasRowDeleting(Me, New MC_alarmasRowChangeEvent(CType(e.Row,MC_alarmasRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_alarmasRow(ByVal row As MC_alarmasRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_alarmasDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_TAuxUmbralAlarmaDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_TAuxUmbralAlarmaRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodOrigen As Global.System.Data.DataColumn
        
        Private columnTipoContam As Global.System.Data.DataColumn
        
        Private columnumbral As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_TAuxUmbralAlarma"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodOrigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodOrigen
            End Get
        End Property
        
        Public ReadOnly Property TipoContamColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoContam
            End Get
        End Property
        
        Public ReadOnly Property umbralColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnumbral
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_TAuxUmbralAlarmaRow
            Get
                Return CType(Me.Rows(index),MC_TAuxUmbralAlarmaRow)
            End Get
        End Property
        
        Public Event MC_TAuxUmbralAlarmaRowChanging As MC_TAuxUmbralAlarmaRowChangeEventHandler
        
        Public Event MC_TAuxUmbralAlarmaRowChanged As MC_TAuxUmbralAlarmaRowChangeEventHandler
        
        Public Event MC_TAuxUmbralAlarmaRowDeleting As MC_TAuxUmbralAlarmaRowChangeEventHandler
        
        Public Event MC_TAuxUmbralAlarmaRowDeleted As MC_TAuxUmbralAlarmaRowChangeEventHandler
        
        Public Function FindByCodEscenarioCodOrigenTipoContam(ByVal CodEscenario As Integer, ByVal CodOrigen As Integer, ByVal TipoContam As Integer) As MC_TAuxUmbralAlarmaRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodOrigen, TipoContam}),MC_TAuxUmbralAlarmaRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_TAuxUmbralAlarmaDataTable = CType(MyBase.Clone,MC_TAuxUmbralAlarmaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_TAuxUmbralAlarmaDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodOrigen = MyBase.Columns("CodOrigen")
            Me.columnTipoContam = MyBase.Columns("TipoContam")
            Me.columnumbral = MyBase.Columns("umbral")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodOrigen = New Global.System.Data.DataColumn("CodOrigen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOrigen)
            Me.columnTipoContam = New Global.System.Data.DataColumn("TipoContam", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoContam)
            Me.columnumbral = New Global.System.Data.DataColumn("umbral", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnumbral)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodOrigen, Me.columnTipoContam}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodOrigen.AllowDBNull = false
            Me.columnTipoContam.AllowDBNull = false
        End Sub
        
        Public Function NewMC_TAuxUmbralAlarmaRow() As MC_TAuxUmbralAlarmaRow
            Return CType(Me.NewRow,MC_TAuxUmbralAlarmaRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_TAuxUmbralAlarmaRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_TAuxUmbralAlarmaRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_TAuxUmbralAlarmaRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_TAuxUmbralAlarmaRowChanged(Me, New MC_TAuxUmbralAlarmaRowChangeEvent(CType(e.Row,MC_TAuxUmbralAlarmaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_TAuxUmbralAlarmaRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_TAuxUmbralAlarmaRowChanging(Me, New MC_TAuxUmbralAlarmaRowChangeEvent(CType(e.Row,MC_TAuxUmbralAlarmaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_TAuxUmbralAlarmaRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_TAuxUmbralAlarmaRowDeleted(Me, New MC_TAuxUmbralAlarmaRowChangeEvent(CType(e.Row,MC_TAuxUmbralAlarmaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_TAuxUmbralAlarmaRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_TAuxUmbralAlarmaRowDeleting(Me, New MC_TAuxUmbralAlarmaRowChangeEvent(CType(e.Row,MC_TAuxUmbralAlarmaRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_TAuxUmbralAlarmaRow(ByVal row As MC_TAuxUmbralAlarmaRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_TAuxUmbralAlarmaDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ResulAnualDataTable
        Inherits Global.System.Data.TypedTableBase(Of ResulAnualRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ResulAnual"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As ResulAnualRow
            Get
                Return CType(Me.Rows(index),ResulAnualRow)
            End Get
        End Property
        
        Public Event ResulAnualRowChanging As ResulAnualRowChangeEventHandler
        
        Public Event ResulAnualRowChanged As ResulAnualRowChangeEventHandler
        
        Public Event ResulAnualRowDeleting As ResulAnualRowChangeEventHandler
        
        Public Event ResulAnualRowDeleted As ResulAnualRowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ResulAnualDataTable = CType(MyBase.Clone,ResulAnualDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResulAnualDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
        End Sub
        
        Public Function NewResulAnualRow() As ResulAnualRow
            Return CType(Me.NewRow,ResulAnualRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResulAnualRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResulAnualRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ResulAnualRowChangedEvent) Is Nothing) Then
                RaiseEvent ResulAnualRowChanged(Me, New ResulAnualRowChangeEvent(CType(e.Row,ResulAnualRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ResulAnualRowChangingEvent) Is Nothing) Then
                RaiseEvent ResulAnualRowChanging(Me, New ResulAnualRowChangeEvent(CType(e.Row,ResulAnualRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ResulAnualRowDeletedEvent) Is Nothing) Then
                RaiseEvent ResulAnualRowDeleted(Me, New ResulAnualRowChangeEvent(CType(e.Row,ResulAnualRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ResulAnualRowDeletingEvent) Is Nothing) Then
                RaiseEvent ResulAnualRowDeleting(Me, New ResulAnualRowChangeEvent(CType(e.Row,ResulAnualRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveResulAnualRow(ByVal row As ResulAnualRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "ResulAnualDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ResulMensualHistorDataTable
        Inherits Global.System.Data.TypedTableBase(Of ResulMensualHistorRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ResulMensualHistor"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As ResulMensualHistorRow
            Get
                Return CType(Me.Rows(index),ResulMensualHistorRow)
            End Get
        End Property
        
        Public Event ResulMensualHistorRowChanging As ResulMensualHistorRowChangeEventHandler
        
        Public Event ResulMensualHistorRowChanged As ResulMensualHistorRowChangeEventHandler
        
        Public Event ResulMensualHistorRowDeleting As ResulMensualHistorRowChangeEventHandler
        
        Public Event ResulMensualHistorRowDeleted As ResulMensualHistorRowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ResulMensualHistorDataTable = CType(MyBase.Clone,ResulMensualHistorDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResulMensualHistorDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
        End Sub
        
        Public Function NewResulMensualHistorRow() As ResulMensualHistorRow
            Return CType(Me.NewRow,ResulMensualHistorRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResulMensualHistorRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResulMensualHistorRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ResulMensualHistorRowChangedEvent) Is Nothing) Then
                RaiseEvent ResulMensualHistorRowChanged(Me, New ResulMensualHistorRowChangeEvent(CType(e.Row,ResulMensualHistorRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ResulMensualHistorRowChangingEvent) Is Nothing) Then
                RaiseEvent ResulMensualHistorRowChanging(Me, New ResulMensualHistorRowChangeEvent(CType(e.Row,ResulMensualHistorRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ResulMensualHistorRowDeletedEvent) Is Nothing) Then
                RaiseEvent ResulMensualHistorRowDeleted(Me, New ResulMensualHistorRowChangeEvent(CType(e.Row,ResulMensualHistorRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ResulMensualHistorRowDeletingEvent) Is Nothing) Then
                RaiseEvent ResulMensualHistorRowDeleting(Me, New ResulMensualHistorRowChangeEvent(CType(e.Row,ResulMensualHistorRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveResulMensualHistorRow(ByVal row As ResulMensualHistorRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "ResulMensualHistorDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ResulMensualMedioDataTable
        Inherits Global.System.Data.TypedTableBase(Of ResulMensualMedioRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ResulMensualMedio"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As ResulMensualMedioRow
            Get
                Return CType(Me.Rows(index),ResulMensualMedioRow)
            End Get
        End Property
        
        Public Event ResulMensualMedioRowChanging As ResulMensualMedioRowChangeEventHandler
        
        Public Event ResulMensualMedioRowChanged As ResulMensualMedioRowChangeEventHandler
        
        Public Event ResulMensualMedioRowDeleting As ResulMensualMedioRowChangeEventHandler
        
        Public Event ResulMensualMedioRowDeleted As ResulMensualMedioRowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ResulMensualMedioDataTable = CType(MyBase.Clone,ResulMensualMedioDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResulMensualMedioDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
        End Sub
        
        Public Function NewResulMensualMedioRow() As ResulMensualMedioRow
            Return CType(Me.NewRow,ResulMensualMedioRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResulMensualMedioRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResulMensualMedioRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ResulMensualMedioRowChangedEvent) Is Nothing) Then
                RaiseEvent ResulMensualMedioRowChanged(Me, New ResulMensualMedioRowChangeEvent(CType(e.Row,ResulMensualMedioRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ResulMensualMedioRowChangingEvent) Is Nothing) Then
                RaiseEvent ResulMensualMedioRowChanging(Me, New ResulMensualMedioRowChangeEvent(CType(e.Row,ResulMensualMedioRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ResulMensualMedioRowDeletedEvent) Is Nothing) Then
                RaiseEvent ResulMensualMedioRowDeleted(Me, New ResulMensualMedioRowChangeEvent(CType(e.Row,ResulMensualMedioRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ResulMensualMedioRowDeletingEvent) Is Nothing) Then
                RaiseEvent ResulMensualMedioRowDeleting(Me, New ResulMensualMedioRowChangeEvent(CType(e.Row,ResulMensualMedioRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveResulMensualMedioRow(ByVal row As ResulMensualMedioRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "ResulMensualMedioDataTable")
        End Function
    End Class
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ArchivosSimulacionDataTable
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ArchivosSimulacion"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property ArchFisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchFis
            End Get
        End Property
        
        Public ReadOnly Property ArchEcoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchEco
            End Get
        End Property
        
        Public ReadOnly Property ArchEvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchEva
            End Get
        End Property
        
        Public ReadOnly Property ArchCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchCost
            End Get
        End Property
        
        Public ReadOnly Property ArchAnuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchAnu
            End Get
        End Property
        
        Public ReadOnly Property ArchResColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchRes
            End Get
        End Property
        
        Public ReadOnly Property ArchIGRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchIGR
            End Get
        End Property
        
        Public ReadOnly Property ArchBalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchBal
            End Get
        End Property
        
        Public ReadOnly Property ArchObjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchObj
            End Get
        End Property
        
        Public ReadOnly Property MesInicialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMesInicial
            End Get
        End Property
        
        Public ReadOnly Property IndEcoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndEco
            End Get
        End Property
        
        Public ReadOnly Property IndResulColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndResul
            End Get
        End Property
        
        Public ReadOnly Property IndGrafColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndGraf
            End Get
        End Property
        
        Public ReadOnly Property IndBalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndBal
            End Get
        End Property
        
        Public ReadOnly Property IndObjColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndObj
            End Get
        End Property
        
        Public ReadOnly Property RKArchSimriskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRKArchSimrisk
            End Get
        End Property
        
        Public ReadOnly Property RKArchGenesisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRKArchGenesis
            End Get
        End Property
        
        Public ReadOnly Property RKArchBDApoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRKArchBDApo
            End Get
        End Property
        
        Public ReadOnly Property RKArchBDVolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRKArchBDVol
            End Get
        End Property
        
        Public ReadOnly Property RKArchBDAcuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRKArchBDAcu
            End Get
        End Property
        
        Public ReadOnly Property RKMesInicioSimulacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRKMesInicioSimulacion
            End Get
        End Property
        
        Public ReadOnly Property RKAnioInicioSimulacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRKAnioInicioSimulacion
            End Get
        End Property
        
        Public ReadOnly Property RKMesesSimulacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRKMesesSimulacion
            End Get
        End Property
        
        Public ReadOnly Property RKNumeroSimulacionesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRKNumeroSimulaciones
            End Get
        End Property
        
        Public ReadOnly Property RKProbExcedenciaPunteoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRKProbExcedenciaPunteo
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As ArchivosSimulacionRow
            Get
                Return CType(Me.Rows(index),ArchivosSimulacionRow)
            End Get
        End Property
        
        Public Event ArchivosSimulacionRowChanging As ArchivosSimulacionRowChangeEventHandler
        
    End Class
    
    Partial Public Class MC_ArchivosSimulacionDataTable
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_ArchivosSimulacionRow
            Get
                Return CType(Me.Rows(index),MC_ArchivosSimulacionRow)
            End Get
        End Property
        
        Public Event MC_ArchivosSimulacionRowChanging As MC_ArchivosSimulacionRowChangeEventHandler
        
        Public Event MC_ArchivosSimulacionRowChanged As MC_ArchivosSimulacionRowChangeEventHandler
        
        Public Event MC_ArchivosSimulacionRowDeleting As MC_ArchivosSimulacionRowChangeEventHandler
        
        Public Event MC_ArchivosSimulacionRowDeleted As MC_ArchivosSimulacionRowChangeEventHandler
        
        Public Function FindByCodEscenario(ByVal CodEscenario As Integer) As MC_ArchivosSimulacionRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario}),MC_ArchivosSimulacionRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_ArchivosSimulacionDataTable = CType(MyBase.Clone,MC_ArchivosSimulacionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_ArchivosSimulacionDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnArchFCal = MyBase.Columns("ArchFCal")
            Me.columnArchCoef = MyBase.Columns("ArchCoef")
            Me.columnArchCondParc = MyBase.Columns("ArchCondParc")
            Me.columnArchEmbParc = MyBase.Columns("ArchEmbParc")
            Me.columnArchResultCsv = MyBase.Columns("ArchResultCsv")
            Me.columnIndCondCalibr = MyBase.Columns("IndCondCalibr")
            Me.columnArchCondCalibr = MyBase.Columns("ArchCondCalibr")
            Me.columnIndEmbCalibr = MyBase.Columns("IndEmbCalibr")
            Me.columnArchEmbCalibr = MyBase.Columns("ArchEmbCalibr")
            Me.columnArchErr = MyBase.Columns("ArchErr")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnArchFCal = New Global.System.Data.DataColumn("ArchFCal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchFCal)
            Me.columnArchCoef = New Global.System.Data.DataColumn("ArchCoef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchCoef)
            Me.columnArchCondParc = New Global.System.Data.DataColumn("ArchCondParc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchCondParc)
            Me.columnArchEmbParc = New Global.System.Data.DataColumn("ArchEmbParc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchEmbParc)
            Me.columnArchResultCsv = New Global.System.Data.DataColumn("ArchResultCsv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchResultCsv)
            Me.columnIndCondCalibr = New Global.System.Data.DataColumn("IndCondCalibr", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndCondCalibr)
            Me.columnArchCondCalibr = New Global.System.Data.DataColumn("ArchCondCalibr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchCondCalibr)
            Me.columnIndEmbCalibr = New Global.System.Data.DataColumn("IndEmbCalibr", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndEmbCalibr)
            Me.columnArchEmbCalibr = New Global.System.Data.DataColumn("ArchEmbCalibr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchEmbCalibr)
            Me.columnArchErr = New Global.System.Data.DataColumn("ArchErr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchErr)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodEscenario.Unique = true
            Me.columnArchFCal.MaxLength = 255
            Me.columnArchCoef.MaxLength = 255
            Me.columnArchCondParc.MaxLength = 255
            Me.columnArchEmbParc.MaxLength = 255
            Me.columnArchResultCsv.MaxLength = 255
            Me.columnArchCondCalibr.MaxLength = 255
            Me.columnArchEmbCalibr.MaxLength = 255
            Me.columnArchErr.MaxLength = 255
        End Sub
        
        Public Function NewMC_ArchivosSimulacionRow() As MC_ArchivosSimulacionRow
            Return CType(Me.NewRow,MC_ArchivosSimulacionRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_ArchivosSimulacionRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_ArchivosSimulacionRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_ArchivosSimulacionRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_ArchivosSimulacionRowChanged(Me, New MC_ArchivosSimulacionRowChangeEvent(CType(e.Row,MC_ArchivosSimulacionRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_ArchivosSimulacionRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_ArchivosSimulacionRowChanging(Me, New MC_ArchivosSimulacionRowChangeEvent(CType(e.Row,MC_ArchivosSimulacionRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_ArchivosSimulacionRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_ArchivosSimulacionRowDeleted(Me, New MC_ArchivosSimulacionRowChangeEvent(CType(e.Row,MC_ArchivosSimulacionRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_ArchivosSimulacionRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_ArchivosSimulacionRowDeleting(Me, New MC_ArchivosSimulacionRowChangeEvent(CType(e.Row,MC_ArchivosSimulacionRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_ArchivosSimulacionRow(ByVal row As MC_ArchivosSimulacionRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_ArchivosSimulacionDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class EscenarioDataTable
        Inherits Global.System.Data.TypedTableBase(Of EscenarioRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnNomModelo As Global.System.Data.DataColumn
        
        Private columnNomEscenario As Global.System.Data.DataColumn
        
        Private columnTipoModelo As Global.System.Data.DataColumn
        
        Private columnCodNudoFinal As Global.System.Data.DataColumn
        
        Private columnArchTopo As Global.System.Data.DataColumn
        
        Private columnPathEscenario As Global.System.Data.DataColumn
        
        Private columnArchAport As Global.System.Data.DataColumn
        
        Private columnArchResul As Global.System.Data.DataColumn
        
        Private columnAgnio1 As Global.System.Data.DataColumn
        
        Private columnNumAgnios As Global.System.Data.DataColumn
        
        Private columnSimulaGescal As Global.System.Data.DataColumn
        
        Private columnDatosAportacionesGesCal As Global.System.Data.DataColumn
        
        Private columnDatosAportacionesSimGes As Global.System.Data.DataColumn
        
        Private columnSimulaSimRisk As Global.System.Data.DataColumn
        
        Private columnDatosAportacionesOptiGes As Global.System.Data.DataColumn
        
        Private columnOTNumOpti As Global.System.Data.DataColumn
        
        Private columnOTTamOpti As Global.System.Data.DataColumn
        
        Private columnOTPerDatosInt As Global.System.Data.DataColumn
        
        Private columnOTKConducciones As Global.System.Data.DataColumn
        
        Private columnOTKDemandas As Global.System.Data.DataColumn
        
        Private columnOTKByPass As Global.System.Data.DataColumn
        
        Private columnSimulaOptiges As Global.System.Data.DataColumn
        
        Private columnTopologiaDB As Global.System.Data.DataColumn
        
        Private columnImagenFondo As Global.System.Data.DataColumn
        
        Private columnSimulaEvalHid As Global.System.Data.DataColumn
        
        Private columnEHDFechaIni As Global.System.Data.DataColumn
        
        Private columnEHDFechaFin As Global.System.Data.DataColumn
        
        Private columnEHDPasoTiempo As Global.System.Data.DataColumn
        
        Private columnEHDAcumula As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Escenario"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property NomModeloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomModelo
            End Get
        End Property
        
        Public ReadOnly Property NomEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomEscenario
            End Get
        End Property
        
        Public ReadOnly Property TipoModeloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoModelo
            End Get
        End Property
        
        Public ReadOnly Property CodNudoFinalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodNudoFinal
            End Get
        End Property
        
        Public ReadOnly Property ArchTopoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchTopo
            End Get
        End Property
        
        Public ReadOnly Property PathEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPathEscenario
            End Get
        End Property
        
        Public ReadOnly Property ArchAportColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchAport
            End Get
        End Property
        
        Public ReadOnly Property ArchResulColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchResul
            End Get
        End Property
        
        Public ReadOnly Property Agnio1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgnio1
            End Get
        End Property
        
        Public ReadOnly Property NumAgniosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumAgnios
            End Get
        End Property
        
        Public ReadOnly Property SimulaGescalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSimulaGescal
            End Get
        End Property
        
        Public ReadOnly Property DatosAportacionesGesCalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatosAportacionesGesCal
            End Get
        End Property
        
        Public ReadOnly Property DatosAportacionesSimGesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatosAportacionesSimGes
            End Get
        End Property
        
        Public ReadOnly Property SimulaSimRiskColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSimulaSimRisk
            End Get
        End Property
        
        Public ReadOnly Property DatosAportacionesOptiGesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatosAportacionesOptiGes
            End Get
        End Property
        
        Public ReadOnly Property OTNumOptiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTNumOpti
            End Get
        End Property
        
        Public ReadOnly Property OTTamOptiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTTamOpti
            End Get
        End Property
        
        Public ReadOnly Property OTPerDatosIntColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTPerDatosInt
            End Get
        End Property
        
        Public ReadOnly Property OTKConduccionesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTKConducciones
            End Get
        End Property
        
        Public ReadOnly Property OTKDemandasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTKDemandas
            End Get
        End Property
        
        Public ReadOnly Property OTKByPassColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTKByPass
            End Get
        End Property
        
        Public ReadOnly Property SimulaOptigesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSimulaOptiges
            End Get
        End Property
        
        Public ReadOnly Property TopologiaDBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTopologiaDB
            End Get
        End Property
        
        Public ReadOnly Property ImagenFondoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagenFondo
            End Get
        End Property
        
        Public ReadOnly Property SimulaEvalHidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSimulaEvalHid
            End Get
        End Property
        
        Public ReadOnly Property EHDFechaIniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEHDFechaIni
            End Get
        End Property
        
        Public ReadOnly Property EHDFechaFinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEHDFechaFin
            End Get
        End Property
        
        Public ReadOnly Property EHDPasoTiempoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEHDPasoTiempo
            End Get
        End Property
        
        Public ReadOnly Property EHDAcumulaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEHDAcumula
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As EscenarioRow
            Get
                Return CType(Me.Rows(index),EscenarioRow)
            End Get
        End Property
        
        Public Event EscenarioRowChanging As EscenarioRowChangeEventHandler
        
        Public Event EscenarioRowChanged As EscenarioRowChangeEventHandler
        
        Public Event EscenarioRowDeleting As EscenarioRowChangeEventHandler
        
        Public Event EscenarioRowDeleted As EscenarioRowChangeEventHandler
        
        Public Function FindByCodEscenario(ByVal CodEscenario As Integer) As EscenarioRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario}),EscenarioRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EscenarioDataTable = CType(MyBase.Clone,EscenarioDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EscenarioDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnNomModelo = MyBase.Columns("NomModelo")
            Me.columnNomEscenario = MyBase.Columns("NomEscenario")
            Me.columnTipoModelo = MyBase.Columns("TipoModelo")
            Me.columnCodNudoFinal = MyBase.Columns("CodNudoFinal")
            Me.columnArchTopo = MyBase.Columns("ArchTopo")
            Me.columnPathEscenario = MyBase.Columns("PathEscenario")
            Me.columnArchAport = MyBase.Columns("ArchAport")
            Me.columnArchResul = MyBase.Columns("ArchResul")
            Me.columnAgnio1 = MyBase.Columns("Agnio1")
            Me.columnNumAgnios = MyBase.Columns("NumAgnios")
            Me.columnSimulaGescal = MyBase.Columns("SimulaGescal")
            Me.columnDatosAportacionesGesCal = MyBase.Columns("DatosAportacionesGesCal")
            Me.columnDatosAportacionesSimGes = MyBase.Columns("DatosAportacionesSimGes")
            Me.columnSimulaSimRisk = MyBase.Columns("SimulaSimRisk")
            Me.columnDatosAportacionesOptiGes = MyBase.Columns("DatosAportacionesOptiGes")
            Me.columnOTNumOpti = MyBase.Columns("OTNumOpti")
            Me.columnOTTamOpti = MyBase.Columns("OTTamOpti")
            Me.columnOTPerDatosInt = MyBase.Columns("OTPerDatosInt")
            Me.columnOTKConducciones = MyBase.Columns("OTKConducciones")
            Me.columnOTKDemandas = MyBase.Columns("OTKDemandas")
            Me.columnOTKByPass = MyBase.Columns("OTKByPass")
            Me.columnSimulaOptiges = MyBase.Columns("SimulaOptiges")
            Me.columnTopologiaDB = MyBase.Columns("TopologiaDB")
            Me.columnImagenFondo = MyBase.Columns("ImagenFondo")
            Me.columnSimulaEvalHid = MyBase.Columns("SimulaEvalHid")
            Me.columnEHDFechaIni = MyBase.Columns("EHDFechaIni")
            Me.columnEHDFechaFin = MyBase.Columns("EHDFechaFin")
            Me.columnEHDPasoTiempo = MyBase.Columns("EHDPasoTiempo")
            Me.columnEHDAcumula = MyBase.Columns("EHDAcumula")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnNomModelo = New Global.System.Data.DataColumn("NomModelo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomModelo)
            Me.columnNomEscenario = New Global.System.Data.DataColumn("NomEscenario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomEscenario)
            Me.columnTipoModelo = New Global.System.Data.DataColumn("TipoModelo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoModelo)
            Me.columnCodNudoFinal = New Global.System.Data.DataColumn("CodNudoFinal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodNudoFinal)
            Me.columnArchTopo = New Global.System.Data.DataColumn("ArchTopo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchTopo)
            Me.columnPathEscenario = New Global.System.Data.DataColumn("PathEscenario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPathEscenario)
            Me.columnArchAport = New Global.System.Data.DataColumn("ArchAport", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchAport)
            Me.columnArchResul = New Global.System.Data.DataColumn("ArchResul", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchResul)
            Me.columnAgnio1 = New Global.System.Data.DataColumn("Agnio1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgnio1)
            Me.columnNumAgnios = New Global.System.Data.DataColumn("NumAgnios", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumAgnios)
            Me.columnSimulaGescal = New Global.System.Data.DataColumn("SimulaGescal", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimulaGescal)
            Me.columnDatosAportacionesGesCal = New Global.System.Data.DataColumn("DatosAportacionesGesCal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatosAportacionesGesCal)
            Me.columnDatosAportacionesSimGes = New Global.System.Data.DataColumn("DatosAportacionesSimGes", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatosAportacionesSimGes)
            Me.columnSimulaSimRisk = New Global.System.Data.DataColumn("SimulaSimRisk", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimulaSimRisk)
            Me.columnDatosAportacionesOptiGes = New Global.System.Data.DataColumn("DatosAportacionesOptiGes", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatosAportacionesOptiGes)
            Me.columnOTNumOpti = New Global.System.Data.DataColumn("OTNumOpti", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTNumOpti)
            Me.columnOTTamOpti = New Global.System.Data.DataColumn("OTTamOpti", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTTamOpti)
            Me.columnOTPerDatosInt = New Global.System.Data.DataColumn("OTPerDatosInt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTPerDatosInt)
            Me.columnOTKConducciones = New Global.System.Data.DataColumn("OTKConducciones", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTKConducciones)
            Me.columnOTKDemandas = New Global.System.Data.DataColumn("OTKDemandas", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTKDemandas)
            Me.columnOTKByPass = New Global.System.Data.DataColumn("OTKByPass", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTKByPass)
            Me.columnSimulaOptiges = New Global.System.Data.DataColumn("SimulaOptiges", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimulaOptiges)
            Me.columnTopologiaDB = New Global.System.Data.DataColumn("TopologiaDB", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTopologiaDB)
            Me.columnImagenFondo = New Global.System.Data.DataColumn("ImagenFondo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagenFondo)
            Me.columnSimulaEvalHid = New Global.System.Data.DataColumn("SimulaEvalHid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimulaEvalHid)
            Me.columnEHDFechaIni = New Global.System.Data.DataColumn("EHDFechaIni", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEHDFechaIni)
            Me.columnEHDFechaFin = New Global.System.Data.DataColumn("EHDFechaFin", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEHDFechaFin)
            Me.columnEHDPasoTiempo = New Global.System.Data.DataColumn("EHDPasoTiempo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEHDPasoTiempo)
            Me.columnEHDAcumula = New Global.System.Data.DataColumn("EHDAcumula", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEHDAcumula)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario}, true))
            Me.columnCodEscenario.AutoIncrement = true
            Me.columnCodEscenario.AutoIncrementSeed = -1
            Me.columnCodEscenario.AutoIncrementStep = -1
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodEscenario.Unique = true
            Me.columnNomModelo.MaxLength = 255
            Me.columnNomEscenario.MaxLength = 255
            Me.columnArchTopo.MaxLength = 255
            Me.columnPathEscenario.MaxLength = 255
            Me.columnArchAport.MaxLength = 255
            Me.columnArchResul.MaxLength = 255
            Me.columnImagenFondo.MaxLength = 255
        End Sub
        
        Public Function NewEscenarioRow() As EscenarioRow
            Return CType(Me.NewRow,EscenarioRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EscenarioRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EscenarioRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EscenarioRowChangedEvent) Is Nothing) Then
                RaiseEvent EscenarioRowChanged(Me, New EscenarioRowChangeEvent(CType(e.Row,EscenarioRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EscenarioRowChangingEvent) Is Nothing) Then
                RaiseEvent EscenarioRowChanging(Me, New EscenarioRowChangeEvent(CType(e.Row,EscenarioRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EscenarioRowDeletedEvent) Is Nothing) Then
                RaiseEvent EscenarioRowDeleted(Me, New EscenarioRowChangeEvent(CType(e.Row,EscenarioRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EscenarioRowDeletingEvent) Is Nothing) Then
                RaiseEvent EscenarioRowDeleting(Me, New EscenarioRowChangeEvent(CType(e.Row,EscenarioRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveEscenarioRow(ByVal row As EscenarioRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "EscenarioDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class VersionDataTable
        Inherits Global.System.Data.TypedTableBase(Of VersionRow)
        
        Private columnBaseDatos As Global.System.Data.DataColumn
        
        Private columnSimges As Global.System.Data.DataColumn
        
        Private columnGescal As Global.System.Data.DataColumn
        
        Private columnIdioma As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Version"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property BaseDatosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBaseDatos
            End Get
        End Property
        
        Public ReadOnly Property SimgesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSimges
            End Get
        End Property
        
        Public ReadOnly Property GescalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGescal
            End Get
        End Property
        
        Public ReadOnly Property IdiomaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdioma
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As VersionRow
            Get
                Return CType(Me.Rows(index),VersionRow)
            End Get
        End Property
        
        Public Event VersionRowChanging As VersionRowChangeEventHandler
        
        Public Event VersionRowChanged As VersionRowChangeEventHandler
        
        Public Event VersionRowDeleting As VersionRowChangeEventHandler
        
        Public Event VersionRowDeleted As VersionRowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VersionDataTable = CType(MyBase.Clone,VersionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VersionDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnBaseDatos = MyBase.Columns("BaseDatos")
            Me.columnSimges = MyBase.Columns("Simges")
            Me.columnGescal = MyBase.Columns("Gescal")
            Me.columnIdioma = MyBase.Columns("Idioma")
        End Sub
        
        Private Sub InitClass()
            Me.columnBaseDatos = New Global.System.Data.DataColumn("BaseDatos", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBaseDatos)
            Me.columnSimges = New Global.System.Data.DataColumn("Simges", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimges)
            Me.columnGescal = New Global.System.Data.DataColumn("Gescal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGescal)
            Me.columnIdioma = New Global.System.Data.DataColumn("Idioma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdioma)
            Me.columnIdioma.MaxLength = 10
        End Sub
        
        Public Function NewVersionRow() As VersionRow
            Return CType(Me.NewRow,VersionRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VersionRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VersionRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VersionRowChangedEvent) Is Nothing) Then
                RaiseEvent VersionRowChanged(Me, New VersionRowChangeEvent(CType(e.Row,VersionRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VersionRowChangingEvent) Is Nothing) Then
                RaiseEvent VersionRowChanging(Me, New VersionRowChangeEvent(CType(e.Row,VersionRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VersionRowDeletedEvent) Is Nothing) Then
                RaiseEvent VersionRowDeleted(Me, New VersionRowChangeEvent(CType(e.Row,VersionRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VersionRowDeletingEvent) Is Nothing) Then
                RaiseEvent VersionRowDeleting(Me, New VersionRowChangeEvent(CType(e.Row,VersionRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveVersionRow(ByVal row As VersionRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "VersionDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TAuxInfoAnexDataTable
        Inherits Global.System.Data.TypedTableBase(Of TAuxInfoAnexRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnArchivo As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TAuxInfoAnex"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property ArchivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArchivo
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TAuxInfoAnexRow
            Get
                Return CType(Me.Rows(index),TAuxInfoAnexRow)
            End Get
        End Property
        
        Public Event TAuxInfoAnexRowChanging As TAuxInfoAnexRowChangeEventHandler
        
        Public Event TAuxInfoAnexRowChanged As TAuxInfoAnexRowChangeEventHandler
        
        Public Event TAuxInfoAnexRowDeleting As TAuxInfoAnexRowChangeEventHandler
        
        Public Event TAuxInfoAnexRowDeleted As TAuxInfoAnexRowChangeEventHandler
        
        Public Function FindByCodEscenarioCodElemento(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As TAuxInfoAnexRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodElemento}),TAuxInfoAnexRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TAuxInfoAnexDataTable = CType(MyBase.Clone,TAuxInfoAnexDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TAuxInfoAnexDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnArchivo = MyBase.Columns("Archivo")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnArchivo = New Global.System.Data.DataColumn("Archivo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchivo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodElemento}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodElemento.AllowDBNull = false
            Me.columnArchivo.MaxLength = 255
        End Sub
        
        Public Function NewTAuxInfoAnexRow() As TAuxInfoAnexRow
            Return CType(Me.NewRow,TAuxInfoAnexRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TAuxInfoAnexRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TAuxInfoAnexRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TAuxInfoAnexRowChangedEvent) Is Nothing) Then
                RaiseEvent TAuxInfoAnexRowChanged(Me, New TAuxInfoAnexRowChangeEvent(CType(e.Row,TAuxInfoAnexRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TAuxInfoAnexRowChangingEvent) Is Nothing) Then
                RaiseEvent TAuxInfoAnexRowChanging(Me, New TAuxInfoAnexRowChangeEvent(CType(e.Row,TAuxInfoAnexRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TAuxInfoAnexRowDeletedEvent) Is Nothing) Then
                RaiseEvent TAuxInfoAnexRowDeleted(Me, New TAuxInfoAnexRowChangeEvent(CType(e.Row,TAuxInfoAnexRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TAuxInfoAnexRowDeletingEvent) Is Nothing) Then
                RaiseEvent TAuxInfoAnexRowDeleting(Me, New TAuxInfoAnexRowChangeEvent(CType(e.Row,TAuxInfoAnexRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTAuxInfoAnexRow(ByVal row As TAuxInfoAnexRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TAuxInfoAnexDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AportacionHistoricaDataTable
        Inherits Global.System.Data.TypedTableBase(Of AportacionHistoricaRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnTipoDato As Global.System.Data.DataColumn
        
        Private columnNomElem As Global.System.Data.DataColumn
        
        Private columnCodTipoElem As Global.System.Data.DataColumn
        
        Private columnNumUser As Global.System.Data.DataColumn
        
        Private columnNumMeses As Global.System.Data.DataColumn
        
        Private columnAnnio As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        Private columnOct As Global.System.Data.DataColumn
        
        Private columnNov As Global.System.Data.DataColumn
        
        Private columnDic As Global.System.Data.DataColumn
        
        Private columnEne As Global.System.Data.DataColumn
        
        Private columnFeb As Global.System.Data.DataColumn
        
        Private columnMar As Global.System.Data.DataColumn
        
        Private columnAbr As Global.System.Data.DataColumn
        
        Private columnMay As Global.System.Data.DataColumn
        
        Private columnJun As Global.System.Data.DataColumn
        
        Private columnJul As Global.System.Data.DataColumn
        
        Private columnAgo As Global.System.Data.DataColumn
        
        Private columnSep As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AportacionHistorica"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property TipoDatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDato
            End Get
        End Property
        
        Public ReadOnly Property NomElemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomElem
            End Get
        End Property
        
        Public ReadOnly Property CodTipoElemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodTipoElem
            End Get
        End Property
        
        Public ReadOnly Property NumUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumUser
            End Get
        End Property
        
        Public ReadOnly Property NumMesesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumMeses
            End Get
        End Property
        
        Public ReadOnly Property AnnioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnnio
            End Get
        End Property
        
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property
        
        Public ReadOnly Property OctColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOct
            End Get
        End Property
        
        Public ReadOnly Property NovColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNov
            End Get
        End Property
        
        Public ReadOnly Property DicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDic
            End Get
        End Property
        
        Public ReadOnly Property EneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEne
            End Get
        End Property
        
        Public ReadOnly Property FebColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeb
            End Get
        End Property
        
        Public ReadOnly Property MarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMar
            End Get
        End Property
        
        Public ReadOnly Property AbrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbr
            End Get
        End Property
        
        Public ReadOnly Property MayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMay
            End Get
        End Property
        
        Public ReadOnly Property JunColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJun
            End Get
        End Property
        
        Public ReadOnly Property JulColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJul
            End Get
        End Property
        
        Public ReadOnly Property AgoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgo
            End Get
        End Property
        
        Public ReadOnly Property SepColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSep
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As AportacionHistoricaRow
            Get
                Return CType(Me.Rows(index),AportacionHistoricaRow)
            End Get
        End Property
        
        Public Event AportacionHistoricaRowChanging As AportacionHistoricaRowChangeEventHandler
        
        Public Event AportacionHistoricaRowChanged As AportacionHistoricaRowChangeEventHandler
        
        Public Event AportacionHistoricaRowDeleting As AportacionHistoricaRowChangeEventHandler
        
        Public Event AportacionHistoricaRowDeleted As AportacionHistoricaRowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AportacionHistoricaDataTable = CType(MyBase.Clone,AportacionHistoricaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AportacionHistoricaDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnTipoDato = MyBase.Columns("TipoDato")
            Me.columnNomElem = MyBase.Columns("NomElem")
            Me.columnCodTipoElem = MyBase.Columns("CodTipoElem")
            Me.columnNumUser = MyBase.Columns("NumUser")
            Me.columnNumMeses = MyBase.Columns("NumMeses")
            Me.columnAnnio = MyBase.Columns("Annio")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnOct = MyBase.Columns("Oct")
            Me.columnNov = MyBase.Columns("Nov")
            Me.columnDic = MyBase.Columns("Dic")
            Me.columnEne = MyBase.Columns("Ene")
            Me.columnFeb = MyBase.Columns("Feb")
            Me.columnMar = MyBase.Columns("Mar")
            Me.columnAbr = MyBase.Columns("Abr")
            Me.columnMay = MyBase.Columns("May")
            Me.columnJun = MyBase.Columns("Jun")
            Me.columnJul = MyBase.Columns("Jul")
            Me.columnAgo = MyBase.Columns("Ago")
            Me.columnSep = MyBase.Columns("Sep")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnTipoDato = New Global.System.Data.DataColumn("TipoDato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDato)
            Me.columnNomElem = New Global.System.Data.DataColumn("NomElem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomElem)
            Me.columnCodTipoElem = New Global.System.Data.DataColumn("CodTipoElem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodTipoElem)
            Me.columnNumUser = New Global.System.Data.DataColumn("NumUser", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumUser)
            Me.columnNumMeses = New Global.System.Data.DataColumn("NumMeses", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumMeses)
            Me.columnAnnio = New Global.System.Data.DataColumn("Annio", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnnio)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnOct = New Global.System.Data.DataColumn("Oct", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOct)
            Me.columnNov = New Global.System.Data.DataColumn("Nov", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNov)
            Me.columnDic = New Global.System.Data.DataColumn("Dic", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDic)
            Me.columnEne = New Global.System.Data.DataColumn("Ene", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEne)
            Me.columnFeb = New Global.System.Data.DataColumn("Feb", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeb)
            Me.columnMar = New Global.System.Data.DataColumn("Mar", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMar)
            Me.columnAbr = New Global.System.Data.DataColumn("Abr", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbr)
            Me.columnMay = New Global.System.Data.DataColumn("May", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMay)
            Me.columnJun = New Global.System.Data.DataColumn("Jun", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJun)
            Me.columnJul = New Global.System.Data.DataColumn("Jul", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJul)
            Me.columnAgo = New Global.System.Data.DataColumn("Ago", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgo)
            Me.columnSep = New Global.System.Data.DataColumn("Sep", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSep)
        End Sub
        
        Public Function NewAportacionHistoricaRow() As AportacionHistoricaRow
            Return CType(Me.NewRow,AportacionHistoricaRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AportacionHistoricaRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AportacionHistoricaRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AportacionHistoricaRowChangedEvent) Is Nothing) Then
                RaiseEvent AportacionHistoricaRowChanged(Me, New AportacionHistoricaRowChangeEvent(CType(e.Row,AportacionHistoricaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AportacionHistoricaRowChangingEvent) Is Nothing) Then
                RaiseEvent AportacionHistoricaRowChanging(Me, New AportacionHistoricaRowChangeEvent(CType(e.Row,AportacionHistoricaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AportacionHistoricaRowDeletedEvent) Is Nothing) Then
                RaiseEvent AportacionHistoricaRowDeleted(Me, New AportacionHistoricaRowChangeEvent(CType(e.Row,AportacionHistoricaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AportacionHistoricaRowDeletingEvent) Is Nothing) Then
                RaiseEvent AportacionHistoricaRowDeleting(Me, New AportacionHistoricaRowChangeEvent(CType(e.Row,AportacionHistoricaRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveAportacionHistoricaRow(ByVal row As AportacionHistoricaRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "AportacionHistoricaDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AportacionMediaDataTable
        Inherits Global.System.Data.TypedTableBase(Of AportacionMediaRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnTipoDato As Global.System.Data.DataColumn
        
        Private columnNomElem As Global.System.Data.DataColumn
        
        Private columnCodTipoElem As Global.System.Data.DataColumn
        
        Private columnNumUser As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        Private columnOct As Global.System.Data.DataColumn
        
        Private columnNov As Global.System.Data.DataColumn
        
        Private columnDic As Global.System.Data.DataColumn
        
        Private columnEne As Global.System.Data.DataColumn
        
        Private columnFeb As Global.System.Data.DataColumn
        
        Private columnMar As Global.System.Data.DataColumn
        
        Private columnAbr As Global.System.Data.DataColumn
        
        Private columnMay As Global.System.Data.DataColumn
        
        Private columnJun As Global.System.Data.DataColumn
        
        Private columnJul As Global.System.Data.DataColumn
        
        Private columnAgo As Global.System.Data.DataColumn
        
        Private columnSep As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "AportacionMedia"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property TipoDatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDato
            End Get
        End Property
        
        Public ReadOnly Property NomElemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomElem
            End Get
        End Property
        
        Public ReadOnly Property CodTipoElemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodTipoElem
            End Get
        End Property
        
        Public ReadOnly Property NumUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumUser
            End Get
        End Property
        
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property
        
        Public ReadOnly Property OctColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOct
            End Get
        End Property
        
        Public ReadOnly Property NovColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNov
            End Get
        End Property
        
        Public ReadOnly Property DicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDic
            End Get
        End Property
        
        Public ReadOnly Property EneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEne
            End Get
        End Property
        
        Public ReadOnly Property FebColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeb
            End Get
        End Property
        
        Public ReadOnly Property MarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMar
            End Get
        End Property
        
        Public ReadOnly Property AbrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbr
            End Get
        End Property
        
        Public ReadOnly Property MayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMay
            End Get
        End Property
        
        Public ReadOnly Property JunColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJun
            End Get
        End Property
        
        Public ReadOnly Property JulColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJul
            End Get
        End Property
        
        Public ReadOnly Property AgoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgo
            End Get
        End Property
        
        Public ReadOnly Property SepColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSep
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As AportacionMediaRow
            Get
                Return CType(Me.Rows(index),AportacionMediaRow)
            End Get
        End Property
        
        Public Event AportacionMediaRowChanging As AportacionMediaRowChangeEventHandler
        
        Public Event AportacionMediaRowChanged As AportacionMediaRowChangeEventHandler
        
        Public Event AportacionMediaRowDeleting As AportacionMediaRowChangeEventHandler
        
        Public Event AportacionMediaRowDeleted As AportacionMediaRowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AportacionMediaDataTable = CType(MyBase.Clone,AportacionMediaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AportacionMediaDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnTipoDato = MyBase.Columns("TipoDato")
            Me.columnNomElem = MyBase.Columns("NomElem")
            Me.columnCodTipoElem = MyBase.Columns("CodTipoElem")
            Me.columnNumUser = MyBase.Columns("NumUser")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnOct = MyBase.Columns("Oct")
            Me.columnNov = MyBase.Columns("Nov")
            Me.columnDic = MyBase.Columns("Dic")
            Me.columnEne = MyBase.Columns("Ene")
            Me.columnFeb = MyBase.Columns("Feb")
            Me.columnMar = MyBase.Columns("Mar")
            Me.columnAbr = MyBase.Columns("Abr")
            Me.columnMay = MyBase.Columns("May")
            Me.columnJun = MyBase.Columns("Jun")
            Me.columnJul = MyBase.Columns("Jul")
            Me.columnAgo = MyBase.Columns("Ago")
            Me.columnSep = MyBase.Columns("Sep")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnTipoDato = New Global.System.Data.DataColumn("TipoDato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDato)
            Me.columnNomElem = New Global.System.Data.DataColumn("NomElem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomElem)
            Me.columnCodTipoElem = New Global.System.Data.DataColumn("CodTipoElem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodTipoElem)
            Me.columnNumUser = New Global.System.Data.DataColumn("NumUser", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumUser)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnOct = New Global.System.Data.DataColumn("Oct", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOct)
            Me.columnNov = New Global.System.Data.DataColumn("Nov", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNov)
            Me.columnDic = New Global.System.Data.DataColumn("Dic", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDic)
            Me.columnEne = New Global.System.Data.DataColumn("Ene", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEne)
            Me.columnFeb = New Global.System.Data.DataColumn("Feb", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeb)
            Me.columnMar = New Global.System.Data.DataColumn("Mar", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMar)
            Me.columnAbr = New Global.System.Data.DataColumn("Abr", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbr)
            Me.columnMay = New Global.System.Data.DataColumn("May", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMay)
            Me.columnJun = New Global.System.Data.DataColumn("Jun", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJun)
            Me.columnJul = New Global.System.Data.DataColumn("Jul", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJul)
            Me.columnAgo = New Global.System.Data.DataColumn("Ago", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgo)
            Me.columnSep = New Global.System.Data.DataColumn("Sep", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSep)
        End Sub
        
        Public Function NewAportacionMediaRow() As AportacionMediaRow
            Return CType(Me.NewRow,AportacionMediaRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AportacionMediaRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AportacionMediaRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AportacionMediaRowChangedEvent) Is Nothing) Then
                RaiseEvent AportacionMediaRowChanged(Me, New AportacionMediaRowChangeEvent(CType(e.Row,AportacionMediaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AportacionMediaRowChangingEvent) Is Nothing) Then
                RaiseEvent AportacionMediaRowChanging(Me, New AportacionMediaRowChangeEvent(CType(e.Row,AportacionMediaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AportacionMediaRowDeletedEvent) Is Nothing) Then
                RaiseEvent AportacionMediaRowDeleted(Me, New AportacionMediaRowChangeEvent(CType(e.Row,AportacionMediaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AportacionMediaRowDeletingEvent) Is Nothing) Then
                RaiseEvent AportacionMediaRowDeleting(Me, New AportacionMediaRowChangeEvent(CType(e.Row,AportacionMediaRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveAportacionMediaRow(ByVal row As AportacionMediaRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "AportacionMediaDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ResulGarantiasDataTable
        Inherits Global.System.Data.TypedTableBase(Of ResulGarantiasRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ResulGarantias"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As ResulGarantiasRow
            Get
                Return CType(Me.Rows(index),ResulGarantiasRow)
            End Get
        End Property
        
        Public Event ResulGarantiasRowChanging As ResulGarantiasRowChangeEventHandler
        
        Public Event ResulGarantiasRowChanged As ResulGarantiasRowChangeEventHandler
        
        Public Event ResulGarantiasRowDeleting As ResulGarantiasRowChangeEventHandler
        
        Public Event ResulGarantiasRowDeleted As ResulGarantiasRowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ResulGarantiasDataTable = CType(MyBase.Clone,ResulGarantiasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ResulGarantiasDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
        End Sub
        
        Public Function NewResulGarantiasRow() As ResulGarantiasRow
            Return CType(Me.NewRow,ResulGarantiasRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResulGarantiasRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResulGarantiasRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ResulGarantiasRowChangedEvent) Is Nothing) Then
                RaiseEvent ResulGarantiasRowChanged(Me, New ResulGarantiasRowChangeEvent(CType(e.Row,ResulGarantiasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ResulGarantiasRowChangingEvent) Is Nothing) Then
                RaiseEvent ResulGarantiasRowChanging(Me, New ResulGarantiasRowChangeEvent(CType(e.Row,ResulGarantiasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ResulGarantiasRowDeletedEvent) Is Nothing) Then
                RaiseEvent ResulGarantiasRowDeleted(Me, New ResulGarantiasRowChangeEvent(CType(e.Row,ResulGarantiasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ResulGarantiasRowDeletingEvent) Is Nothing) Then
                RaiseEvent ResulGarantiasRowDeleting(Me, New ResulGarantiasRowChangeEvent(CType(e.Row,ResulGarantiasRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveResulGarantiasRow(ByVal row As ResulGarantiasRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "ResulGarantiasDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class RK_EstadisticasDataTable
        Inherits Global.System.Data.TypedTableBase(Of RK_EstadisticasRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnTipoDato As Global.System.Data.DataColumn
        
        Private columnValor As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "RK_Estadisticas"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property TipoDatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDato
            End Get
        End Property
        
        Public ReadOnly Property ValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As RK_EstadisticasRow
            Get
                Return CType(Me.Rows(index),RK_EstadisticasRow)
            End Get
        End Property
        
        Public Event RK_EstadisticasRowChanging As RK_EstadisticasRowChangeEventHandler
        
        Public Event RK_EstadisticasRowChanged As RK_EstadisticasRowChangeEventHandler
        
        Public Event RK_EstadisticasRowDeleting As RK_EstadisticasRowChangeEventHandler
        
        Public Event RK_EstadisticasRowDeleted As RK_EstadisticasRowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RK_EstadisticasDataTable = CType(MyBase.Clone,RK_EstadisticasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RK_EstadisticasDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnTipoDato = MyBase.Columns("TipoDato")
            Me.columnValor = MyBase.Columns("Valor")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnTipoDato = New Global.System.Data.DataColumn("TipoDato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDato)
            Me.columnValor = New Global.System.Data.DataColumn("Valor", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor)
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodElemento.AllowDBNull = false
            Me.columnTipoDato.AllowDBNull = false
        End Sub
        
        Public Function NewRK_EstadisticasRow() As RK_EstadisticasRow
            Return CType(Me.NewRow,RK_EstadisticasRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RK_EstadisticasRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RK_EstadisticasRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RK_EstadisticasRowChangedEvent) Is Nothing) Then
                RaiseEvent RK_EstadisticasRowChanged(Me, New RK_EstadisticasRowChangeEvent(CType(e.Row,RK_EstadisticasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RK_EstadisticasRowChangingEvent) Is Nothing) Then
                RaiseEvent RK_EstadisticasRowChanging(Me, New RK_EstadisticasRowChangeEvent(CType(e.Row,RK_EstadisticasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RK_EstadisticasRowDeletedEvent) Is Nothing) Then
                RaiseEvent RK_EstadisticasRowDeleted(Me, New RK_EstadisticasRowChangeEvent(CType(e.Row,RK_EstadisticasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RK_EstadisticasRowDeletingEvent) Is Nothing) Then
                RaiseEvent RK_EstadisticasRowDeleting(Me, New RK_EstadisticasRowChangeEvent(CType(e.Row,RK_EstadisticasRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveRK_EstadisticasRow(ByVal row As RK_EstadisticasRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "RK_EstadisticasDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class RK_IsopDataTable
        Inherits Global.System.Data.TypedTableBase(Of RK_IsopRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnNGrupo As Global.System.Data.DataColumn
        
        Private columnCoefRestr As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "RK_Isop"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property NGrupoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNGrupo
            End Get
        End Property
        
        Public ReadOnly Property CoefRestrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCoefRestr
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As RK_IsopRow
            Get
                Return CType(Me.Rows(index),RK_IsopRow)
            End Get
        End Property
        
        Public Event RK_IsopRowChanging As RK_IsopRowChangeEventHandler
        
        Public Event RK_IsopRowChanged As RK_IsopRowChangeEventHandler
        
        Public Event RK_IsopRowDeleting As RK_IsopRowChangeEventHandler
        
        Public Event RK_IsopRowDeleted As RK_IsopRowChangeEventHandler
        
        Public Overloads Function AddRK_IsopRow( _
                    ByVal CodEscenario As Integer,  _
                    ByVal NGrupo As Integer,  _
                    ByVal CoefRestr As Single) As RK_IsopRow
            Dim rowRK_IsopRow As RK_IsopRow = CType(Me.NewRow,RK_IsopRow)
            Dim columnValuesArray() As Object = New Object() {CodEscenario, NGrupo, CoefRestr}
            rowRK_IsopRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRK_IsopRow)
            Return rowRK_IsopRow
        End Function
        
        Public Function FindByCodEscenarioNGrupo(ByVal CodEscenario As Integer, ByVal NGrupo As Integer) As RK_IsopRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, NGrupo}),RK_IsopRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RK_IsopDataTable = CType(MyBase.Clone,RK_IsopDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RK_IsopDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnNGrupo = MyBase.Columns("NGrupo")
            Me.columnCoefRestr = MyBase.Columns("CoefRestr")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnNGrupo = New Global.System.Data.DataColumn("NGrupo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNGrupo)
            Me.columnCoefRestr = New Global.System.Data.DataColumn("CoefRestr", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCoefRestr)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnNGrupo}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnNGrupo.AllowDBNull = false
        End Sub
        
        Public Function NewRK_IsopRow() As RK_IsopRow
            Return CType(Me.NewRow,RK_IsopRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RK_IsopRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RK_IsopRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RK_IsopRowChangedEvent) Is Nothing) Then
                RaiseEvent RK_IsopRowChanged(Me, New RK_IsopRowChangeEvent(CType(e.Row,RK_IsopRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RK_IsopRowChangingEvent) Is Nothing) Then
                RaiseEvent RK_IsopRowChanging(Me, New RK_IsopRowChangeEvent(CType(e.Row,RK_IsopRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.RK_IsopRowDeletedEvent) Is Nothing) Then
                RaiseEvent RK_IsopRowDeleted(Me, New RK_IsopRowChangeEvent(CType(e.Row,RK_IsopRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.RK_IsopRowDeletingEvent) Is Nothing) Then
                RaiseEvent RK_IsopRowDeleting(Me, New RK_IsopRowChangeEvent(CType(e.Row,RK_IsopRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveRK_IsopRow(ByVal row As RK_IsopRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "RK_IsopDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MCTX_ConcentracionesDataTable
        Inherits Global.System.Data.TypedTableBase(Of MCTX_ConcentracionesRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnIdCont As Global.System.Data.DataColumn
        
        Private columnValor As Global.System.Data.DataColumn
        
        Private columnNombreContaminante As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MCTX_Concentraciones"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property IdContColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCont
            End Get
        End Property
        
        Public ReadOnly Property ValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor
            End Get
        End Property
        
        Public ReadOnly Property NombreContaminanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreContaminante
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MCTX_ConcentracionesRow
            Get
                Return CType(Me.Rows(index),MCTX_ConcentracionesRow)
            End Get
        End Property
        
        Public Event MCTX_ConcentracionesRowChanging As MCTX_ConcentracionesRowChangeEventHandler
        
        Public Event MCTX_ConcentracionesRowChanged As MCTX_ConcentracionesRowChangeEventHandler
        
        Public Event MCTX_ConcentracionesRowDeleting As MCTX_ConcentracionesRowChangeEventHandler
        
        Public Event MCTX_ConcentracionesRowDeleted As MCTX_ConcentracionesRowChangeEventHandler
        
        Public Function FindByCodEscenarioCodElementoIdCont(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal IdCont As Integer) As MCTX_ConcentracionesRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodElemento, IdCont}),MCTX_ConcentracionesRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MCTX_ConcentracionesDataTable = CType(MyBase.Clone,MCTX_ConcentracionesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MCTX_ConcentracionesDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnIdCont = MyBase.Columns("IdCont")
            Me.columnValor = MyBase.Columns("Valor")
            Me.columnNombreContaminante = MyBase.Columns("NombreContaminante")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnIdCont = New Global.System.Data.DataColumn("IdCont", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdCont)
            Me.columnValor = New Global.System.Data.DataColumn("Valor", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor)
            Me.columnNombreContaminante = New Global.System.Data.DataColumn("NombreContaminante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreContaminante)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodElemento, Me.columnIdCont}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodElemento.AllowDBNull = false
            Me.columnIdCont.AllowDBNull = false
        End Sub
        
        Public Function NewMCTX_ConcentracionesRow() As MCTX_ConcentracionesRow
            Return CType(Me.NewRow,MCTX_ConcentracionesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MCTX_ConcentracionesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MCTX_ConcentracionesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MCTX_ConcentracionesRowChangedEvent) Is Nothing) Then
                RaiseEvent MCTX_ConcentracionesRowChanged(Me, New MCTX_ConcentracionesRowChangeEvent(CType(e.Row,MCTX_ConcentracionesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MCTX_ConcentracionesRowChangingEvent) Is Nothing) Then
                RaiseEvent MCTX_ConcentracionesRowChanging(Me, New MCTX_ConcentracionesRowChangeEvent(CType(e.Row,MCTX_ConcentracionesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MCTX_ConcentracionesRowDeletedEvent) Is Nothing) Then
                RaiseEvent MCTX_ConcentracionesRowDeleted(Me, New MCTX_ConcentracionesRowChangeEvent(CType(e.Row,MCTX_ConcentracionesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MCTX_ConcentracionesRowDeletingEvent) Is Nothing) Then
                RaiseEvent MCTX_ConcentracionesRowDeleting(Me, New MCTX_ConcentracionesRowChangeEvent(CType(e.Row,MCTX_ConcentracionesRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMCTX_ConcentracionesRow(ByVal row As MCTX_ConcentracionesRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MCTX_ConcentracionesDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MCTX_DatosGeneralesDataTable
        Inherits Global.System.Data.TypedTableBase(Of MCTX_DatosGeneralesRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnIdCont As Global.System.Data.DataColumn
        
        Private columnNombreContaminante As Global.System.Data.DataColumn
        
        Private columnValor As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MCTX_DatosGenerales"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property IdContColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCont
            End Get
        End Property
        
        Public ReadOnly Property NombreContaminanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreContaminante
            End Get
        End Property
        
        Public ReadOnly Property ValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MCTX_DatosGeneralesRow
            Get
                Return CType(Me.Rows(index),MCTX_DatosGeneralesRow)
            End Get
        End Property
        
        Public Event MCTX_DatosGeneralesRowChanging As MCTX_DatosGeneralesRowChangeEventHandler
        
        Public Event MCTX_DatosGeneralesRowChanged As MCTX_DatosGeneralesRowChangeEventHandler
        
        Public Event MCTX_DatosGeneralesRowDeleting As MCTX_DatosGeneralesRowChangeEventHandler
        
        Public Event MCTX_DatosGeneralesRowDeleted As MCTX_DatosGeneralesRowChangeEventHandler
        
        Public Function FindByCodEscenarioIdCont(ByVal CodEscenario As Integer, ByVal IdCont As Integer) As MCTX_DatosGeneralesRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, IdCont}),MCTX_DatosGeneralesRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MCTX_DatosGeneralesDataTable = CType(MyBase.Clone,MCTX_DatosGeneralesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MCTX_DatosGeneralesDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnIdCont = MyBase.Columns("IdCont")
            Me.columnNombreContaminante = MyBase.Columns("NombreContaminante")
            Me.columnValor = MyBase.Columns("Valor")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnIdCont = New Global.System.Data.DataColumn("IdCont", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdCont)
            Me.columnNombreContaminante = New Global.System.Data.DataColumn("NombreContaminante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreContaminante)
            Me.columnValor = New Global.System.Data.DataColumn("Valor", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnIdCont}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnIdCont.AllowDBNull = false
            Me.columnNombreContaminante.MaxLength = 50
        End Sub
        
        Public Function NewMCTX_DatosGeneralesRow() As MCTX_DatosGeneralesRow
            Return CType(Me.NewRow,MCTX_DatosGeneralesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MCTX_DatosGeneralesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MCTX_DatosGeneralesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MCTX_DatosGeneralesRowChangedEvent) Is Nothing) Then
                RaiseEvent MCTX_DatosGeneralesRowChanged(Me, New MCTX_DatosGeneralesRowChangeEvent(CType(e.Row,MCTX_DatosGeneralesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MCTX_DatosGeneralesRowChangingEvent) Is Nothing) Then
                RaiseEvent MCTX_DatosGeneralesRowChanging(Me, New MCTX_DatosGeneralesRowChangeEvent(CType(e.Row,MCTX_DatosGeneralesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MCTX_DatosGeneralesRowDeletedEvent) Is Nothing) Then
                RaiseEvent MCTX_DatosGeneralesRowDeleted(Me, New MCTX_DatosGeneralesRowChangeEvent(CType(e.Row,MCTX_DatosGeneralesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MCTX_DatosGeneralesRowDeletingEvent) Is Nothing) Then
                RaiseEvent MCTX_DatosGeneralesRowDeleting(Me, New MCTX_DatosGeneralesRowChangeEvent(CType(e.Row,MCTX_DatosGeneralesRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMCTX_DatosGeneralesRow(ByVal row As MCTX_DatosGeneralesRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MCTX_DatosGeneralesDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MCTX_SolidosSuspDataTable
        Inherits Global.System.Data.TypedTableBase(Of MCTX_SolidosSuspRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnTxVlcSedim As Global.System.Data.DataColumn
        
        Private columnTxVlcResusp As Global.System.Data.DataColumn
        
        Private columnTxVlcCompac As Global.System.Data.DataColumn
        
        Private columnTxPorosSedim As Global.System.Data.DataColumn
        
        Private columnTXDensSedim As Global.System.Data.DataColumn
        
        Private columnTxAltSedim As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MCTX_SolidosSusp"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property TxVlcSedimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTxVlcSedim
            End Get
        End Property
        
        Public ReadOnly Property TxVlcResuspColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTxVlcResusp
            End Get
        End Property
        
        Public ReadOnly Property TxVlcCompacColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTxVlcCompac
            End Get
        End Property
        
        Public ReadOnly Property TxPorosSedimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTxPorosSedim
            End Get
        End Property
        
        Public ReadOnly Property TXDensSedimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTXDensSedim
            End Get
        End Property
        
        Public ReadOnly Property TxAltSedimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTxAltSedim
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MCTX_SolidosSuspRow
            Get
                Return CType(Me.Rows(index),MCTX_SolidosSuspRow)
            End Get
        End Property
        
        Public Event MCTX_SolidosSuspRowChanging As MCTX_SolidosSuspRowChangeEventHandler
        
        Public Event MCTX_SolidosSuspRowChanged As MCTX_SolidosSuspRowChangeEventHandler
        
        Public Event MCTX_SolidosSuspRowDeleting As MCTX_SolidosSuspRowChangeEventHandler
        
        Public Event MCTX_SolidosSuspRowDeleted As MCTX_SolidosSuspRowChangeEventHandler
        
        Public Function FindByCodEscenarioCodElemento(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As MCTX_SolidosSuspRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodElemento}),MCTX_SolidosSuspRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MCTX_SolidosSuspDataTable = CType(MyBase.Clone,MCTX_SolidosSuspDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MCTX_SolidosSuspDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnTxVlcSedim = MyBase.Columns("TxVlcSedim")
            Me.columnTxVlcResusp = MyBase.Columns("TxVlcResusp")
            Me.columnTxVlcCompac = MyBase.Columns("TxVlcCompac")
            Me.columnTxPorosSedim = MyBase.Columns("TxPorosSedim")
            Me.columnTXDensSedim = MyBase.Columns("TXDensSedim")
            Me.columnTxAltSedim = MyBase.Columns("TxAltSedim")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnTxVlcSedim = New Global.System.Data.DataColumn("TxVlcSedim", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTxVlcSedim)
            Me.columnTxVlcResusp = New Global.System.Data.DataColumn("TxVlcResusp", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTxVlcResusp)
            Me.columnTxVlcCompac = New Global.System.Data.DataColumn("TxVlcCompac", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTxVlcCompac)
            Me.columnTxPorosSedim = New Global.System.Data.DataColumn("TxPorosSedim", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTxPorosSedim)
            Me.columnTXDensSedim = New Global.System.Data.DataColumn("TXDensSedim", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTXDensSedim)
            Me.columnTxAltSedim = New Global.System.Data.DataColumn("TxAltSedim", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTxAltSedim)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodElemento}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodElemento.AllowDBNull = false
        End Sub
        
        Public Function NewMCTX_SolidosSuspRow() As MCTX_SolidosSuspRow
            Return CType(Me.NewRow,MCTX_SolidosSuspRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MCTX_SolidosSuspRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MCTX_SolidosSuspRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MCTX_SolidosSuspRowChangedEvent) Is Nothing) Then
                RaiseEvent MCTX_SolidosSuspRowChanged(Me, New MCTX_SolidosSuspRowChangeEvent(CType(e.Row,MCTX_SolidosSuspRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MCTX_SolidosSuspRowChangingEvent) Is Nothing) Then
                RaiseEvent MCTX_SolidosSuspRowChanging(Me, New MCTX_SolidosSuspRowChangeEvent(CType(e.Row,MCTX_SolidosSuspRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MCTX_SolidosSuspRowDeletedEvent) Is Nothing) Then
                RaiseEvent MCTX_SolidosSuspRowDeleted(Me, New MCTX_SolidosSuspRowChangeEvent(CType(e.Row,MCTX_SolidosSuspRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MCTX_SolidosSuspRowDeletingEvent) Is Nothing) Then
                RaiseEvent MCTX_SolidosSuspRowDeleting(Me, New MCTX_SolidosSuspRowChangeEvent(CType(e.Row,MCTX_SolidosSuspRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMCTX_SolidosSuspRow(ByVal row As MCTX_SolidosSuspRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MCTX_SolidosSuspDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MCTX_ToxicosDataTable
        Inherits Global.System.Data.TypedTableBase(Of MCTX_ToxicosRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnIdCont As Global.System.Data.DataColumn
        
        Private columnCttDegrColAgua As Global.System.Data.DataColumn
        
        Private columnCttDegrSedimento As Global.System.Data.DataColumn
        
        Private columnVlcVolatilizacion As Global.System.Data.DataColumn
        
        Private columnVlcDifusion As Global.System.Data.DataColumn
        
        Private columnConcInicSedimento As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MCTX_Toxicos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property IdContColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCont
            End Get
        End Property
        
        Public ReadOnly Property CttDegrColAguaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCttDegrColAgua
            End Get
        End Property
        
        Public ReadOnly Property CttDegrSedimentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCttDegrSedimento
            End Get
        End Property
        
        Public ReadOnly Property VlcVolatilizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVlcVolatilizacion
            End Get
        End Property
        
        Public ReadOnly Property VlcDifusionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVlcDifusion
            End Get
        End Property
        
        Public ReadOnly Property ConcInicSedimentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConcInicSedimento
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MCTX_ToxicosRow
            Get
                Return CType(Me.Rows(index),MCTX_ToxicosRow)
            End Get
        End Property
        
        Public Event MCTX_ToxicosRowChanging As MCTX_ToxicosRowChangeEventHandler
        
        Public Event MCTX_ToxicosRowChanged As MCTX_ToxicosRowChangeEventHandler
        
        Public Event MCTX_ToxicosRowDeleting As MCTX_ToxicosRowChangeEventHandler
        
        Public Event MCTX_ToxicosRowDeleted As MCTX_ToxicosRowChangeEventHandler
        
        Public Function FindByCodEscenarioCodElementoIdCont(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal IdCont As Integer) As MCTX_ToxicosRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodElemento, IdCont}),MCTX_ToxicosRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MCTX_ToxicosDataTable = CType(MyBase.Clone,MCTX_ToxicosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MCTX_ToxicosDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnIdCont = MyBase.Columns("IdCont")
            Me.columnCttDegrColAgua = MyBase.Columns("CttDegrColAgua")
            Me.columnCttDegrSedimento = MyBase.Columns("CttDegrSedimento")
            Me.columnVlcVolatilizacion = MyBase.Columns("VlcVolatilizacion")
            Me.columnVlcDifusion = MyBase.Columns("VlcDifusion")
            Me.columnConcInicSedimento = MyBase.Columns("ConcInicSedimento")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnIdCont = New Global.System.Data.DataColumn("IdCont", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdCont)
            Me.columnCttDegrColAgua = New Global.System.Data.DataColumn("CttDegrColAgua", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCttDegrColAgua)
            Me.columnCttDegrSedimento = New Global.System.Data.DataColumn("CttDegrSedimento", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCttDegrSedimento)
            Me.columnVlcVolatilizacion = New Global.System.Data.DataColumn("VlcVolatilizacion", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVlcVolatilizacion)
            Me.columnVlcDifusion = New Global.System.Data.DataColumn("VlcDifusion", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVlcDifusion)
            Me.columnConcInicSedimento = New Global.System.Data.DataColumn("ConcInicSedimento", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConcInicSedimento)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodElemento, Me.columnIdCont}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodElemento.AllowDBNull = false
            Me.columnIdCont.AllowDBNull = false
        End Sub
        
        Public Function NewMCTX_ToxicosRow() As MCTX_ToxicosRow
            Return CType(Me.NewRow,MCTX_ToxicosRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MCTX_ToxicosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MCTX_ToxicosRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MCTX_ToxicosRowChangedEvent) Is Nothing) Then
                RaiseEvent MCTX_ToxicosRowChanged(Me, New MCTX_ToxicosRowChangeEvent(CType(e.Row,MCTX_ToxicosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MCTX_ToxicosRowChangingEvent) Is Nothing) Then
                RaiseEvent MCTX_ToxicosRowChanging(Me, New MCTX_ToxicosRowChangeEvent(CType(e.Row,MCTX_ToxicosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MCTX_ToxicosRowDeletedEvent) Is Nothing) Then
                RaiseEvent MCTX_ToxicosRowDeleted(Me, New MCTX_ToxicosRowChangeEvent(CType(e.Row,MCTX_ToxicosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MCTX_ToxicosRowDeletingEvent) Is Nothing) Then
                RaiseEvent MCTX_ToxicosRowDeleting(Me, New MCTX_ToxicosRowChangeEvent(CType(e.Row,MCTX_ToxicosRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMCTX_ToxicosRow(ByVal row As MCTX_ToxicosRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MCTX_ToxicosDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class GIS_ElementosDataTable
        Inherits Global.System.Data.TypedTableBase(Of GIS_ElementosRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnX As Global.System.Data.DataColumn
        
        Private columnY As Global.System.Data.DataColumn
        
        Private columnNombrePosX As Global.System.Data.DataColumn
        
        Private columnNombrePosY As Global.System.Data.DataColumn
        
        Private columnColor As Global.System.Data.DataColumn
        
        Private columnTextoGiro As Global.System.Data.DataColumn
        
        Private columnNombreTamanyo As Global.System.Data.DataColumn
        
        Private columnTamanyo As Global.System.Data.DataColumn
        
        Private columnVerNombre As Global.System.Data.DataColumn
        
        Private columnColorLinea As Global.System.Data.DataColumn
        
        Private columnConecSec1 As Global.System.Data.DataColumn
        
        Private columnConecSec2 As Global.System.Data.DataColumn
        
        Private columnNomTamRelativo As Global.System.Data.DataColumn
        
        Private columnEtiquetaMovida As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "GIS_Elementos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property XColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnX
            End Get
        End Property
        
        Public ReadOnly Property YColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY
            End Get
        End Property
        
        Public ReadOnly Property NombrePosXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombrePosX
            End Get
        End Property
        
        Public ReadOnly Property NombrePosYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombrePosY
            End Get
        End Property
        
        Public ReadOnly Property ColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColor
            End Get
        End Property
        
        Public ReadOnly Property TextoGiroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTextoGiro
            End Get
        End Property
        
        Public ReadOnly Property NombreTamanyoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreTamanyo
            End Get
        End Property
        
        Public ReadOnly Property TamanyoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTamanyo
            End Get
        End Property
        
        Public ReadOnly Property VerNombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVerNombre
            End Get
        End Property
        
        Public ReadOnly Property ColorLineaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColorLinea
            End Get
        End Property
        
        Public ReadOnly Property ConecSec1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnConecSec1
            End Get
        End Property
        
        Public ReadOnly Property ConecSec2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnConecSec2
            End Get
        End Property
        
        Public ReadOnly Property NomTamRelativoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNomTamRelativo
            End Get
        End Property
        
        Public ReadOnly Property EtiquetaMovidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEtiquetaMovida
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As GIS_ElementosRow
            Get
                Return CType(Me.Rows(index),GIS_ElementosRow)
            End Get
        End Property
        
        Public Event GIS_ElementosRowChanging As GIS_ElementosRowChangeEventHandler
        
        Public Event GIS_ElementosRowChanged As GIS_ElementosRowChangeEventHandler
        
        Public Event GIS_ElementosRowDeleting As GIS_ElementosRowChangeEventHandler
        
        Public Event GIS_ElementosRowDeleted As GIS_ElementosRowChangeEventHandler
        
        Public Function FindByCodEscenarioCodElemento(ByVal CodEscenario As Integer, ByVal CodElemento As Integer) As GIS_ElementosRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodElemento}),GIS_ElementosRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GIS_ElementosDataTable = CType(MyBase.Clone,GIS_ElementosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GIS_ElementosDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnX = MyBase.Columns("X")
            Me.columnY = MyBase.Columns("Y")
            Me.columnNombrePosX = MyBase.Columns("NombrePosX")
            Me.columnNombrePosY = MyBase.Columns("NombrePosY")
            Me.columnColor = MyBase.Columns("Color")
            Me.columnTextoGiro = MyBase.Columns("TextoGiro")
            Me.columnNombreTamanyo = MyBase.Columns("NombreTamanyo")
            Me.columnTamanyo = MyBase.Columns("Tamanyo")
            Me.columnVerNombre = MyBase.Columns("VerNombre")
            Me.columnColorLinea = MyBase.Columns("ColorLinea")
            Me.columnConecSec1 = MyBase.Columns("ConecSec1")
            Me.columnConecSec2 = MyBase.Columns("ConecSec2")
            Me.columnNomTamRelativo = MyBase.Columns("NomTamRelativo")
            Me.columnEtiquetaMovida = MyBase.Columns("EtiquetaMovida")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnX = New Global.System.Data.DataColumn("X", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnX)
            Me.columnY = New Global.System.Data.DataColumn("Y", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY)
            Me.columnNombrePosX = New Global.System.Data.DataColumn("NombrePosX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombrePosX)
            Me.columnNombrePosY = New Global.System.Data.DataColumn("NombrePosY", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombrePosY)
            Me.columnColor = New Global.System.Data.DataColumn("Color", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColor)
            Me.columnTextoGiro = New Global.System.Data.DataColumn("TextoGiro", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTextoGiro)
            Me.columnNombreTamanyo = New Global.System.Data.DataColumn("NombreTamanyo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreTamanyo)
            Me.columnTamanyo = New Global.System.Data.DataColumn("Tamanyo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTamanyo)
            Me.columnVerNombre = New Global.System.Data.DataColumn("VerNombre", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVerNombre)
            Me.columnColorLinea = New Global.System.Data.DataColumn("ColorLinea", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColorLinea)
            Me.columnConecSec1 = New Global.System.Data.DataColumn("ConecSec1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConecSec1)
            Me.columnConecSec2 = New Global.System.Data.DataColumn("ConecSec2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConecSec2)
            Me.columnNomTamRelativo = New Global.System.Data.DataColumn("NomTamRelativo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomTamRelativo)
            Me.columnEtiquetaMovida = New Global.System.Data.DataColumn("EtiquetaMovida", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEtiquetaMovida)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodElemento}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodElemento.AllowDBNull = false
        End Sub
        
        Public Function NewGIS_ElementosRow() As GIS_ElementosRow
            Return CType(Me.NewRow,GIS_ElementosRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GIS_ElementosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GIS_ElementosRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.GIS_ElementosRowChangedEvent) Is Nothing) Then
                RaiseEvent GIS_ElementosRowChanged(Me, New GIS_ElementosRowChangeEvent(CType(e.Row,GIS_ElementosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.GIS_ElementosRowChangingEvent) Is Nothing) Then
                RaiseEvent GIS_ElementosRowChanging(Me, New GIS_ElementosRowChangeEvent(CType(e.Row,GIS_ElementosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.GIS_ElementosRowDeletedEvent) Is Nothing) Then
                RaiseEvent GIS_ElementosRowDeleted(Me, New GIS_ElementosRowChangeEvent(CType(e.Row,GIS_ElementosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.GIS_ElementosRowDeletingEvent) Is Nothing) Then
                RaiseEvent GIS_ElementosRowDeleting(Me, New GIS_ElementosRowChangeEvent(CType(e.Row,GIS_ElementosRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveGIS_ElementosRow(ByVal row As GIS_ElementosRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "GIS_ElementosDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class GIS_PuntosDataTable
        Inherits Global.System.Data.TypedTableBase(Of GIS_PuntosRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnX As Global.System.Data.DataColumn
        
        Private columnY As Global.System.Data.DataColumn
        
        Private columnOrden As Global.System.Data.DataColumn
        
        Private columnTrazado As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "GIS_Puntos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property XColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnX
            End Get
        End Property
        
        Public ReadOnly Property YColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnY
            End Get
        End Property
        
        Public ReadOnly Property OrdenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrden
            End Get
        End Property
        
        Public ReadOnly Property TrazadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrazado
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As GIS_PuntosRow
            Get
                Return CType(Me.Rows(index),GIS_PuntosRow)
            End Get
        End Property
        
        Public Event GIS_PuntosRowChanging As GIS_PuntosRowChangeEventHandler
        
        Public Event GIS_PuntosRowChanged As GIS_PuntosRowChangeEventHandler
        
        Public Event GIS_PuntosRowDeleting As GIS_PuntosRowChangeEventHandler
        
        Public Event GIS_PuntosRowDeleted As GIS_PuntosRowChangeEventHandler
        
        Public Function FindByCodEscenarioCodElementoTrazadoOrden(ByVal CodEscenario As Integer, ByVal CodElemento As Integer, ByVal Trazado As Integer, ByVal Orden As Integer) As GIS_PuntosRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, CodElemento, Trazado, Orden}),GIS_PuntosRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GIS_PuntosDataTable = CType(MyBase.Clone,GIS_PuntosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GIS_PuntosDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnX = MyBase.Columns("X")
            Me.columnY = MyBase.Columns("Y")
            Me.columnOrden = MyBase.Columns("Orden")
            Me.columnTrazado = MyBase.Columns("Trazado")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnX = New Global.System.Data.DataColumn("X", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnX)
            Me.columnY = New Global.System.Data.DataColumn("Y", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY)
            Me.columnOrden = New Global.System.Data.DataColumn("Orden", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrden)
            Me.columnTrazado = New Global.System.Data.DataColumn("Trazado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrazado)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnCodElemento, Me.columnTrazado, Me.columnOrden}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodElemento.AllowDBNull = false
            Me.columnOrden.AllowDBNull = false
            Me.columnTrazado.AllowDBNull = false
        End Sub
        
        Public Function NewGIS_PuntosRow() As GIS_PuntosRow
            Return CType(Me.NewRow,GIS_PuntosRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GIS_PuntosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GIS_PuntosRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.GIS_PuntosRowChangedEvent) Is Nothing) Then
                RaiseEvent GIS_PuntosRowChanged(Me, New GIS_PuntosRowChangeEvent(CType(e.Row,GIS_PuntosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.GIS_PuntosRowChangingEvent) Is Nothing) Then
                RaiseEvent GIS_PuntosRowChanging(Me, New GIS_PuntosRowChangeEvent(CType(e.Row,GIS_PuntosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.GIS_PuntosRowDeletedEvent) Is Nothing) Then
                RaiseEvent GIS_PuntosRowDeleted(Me, New GIS_PuntosRowChangeEvent(CType(e.Row,GIS_PuntosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.GIS_PuntosRowDeletingEvent) Is Nothing) Then
                RaiseEvent GIS_PuntosRowDeleting(Me, New GIS_PuntosRowChangeEvent(CType(e.Row,GIS_PuntosRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveGIS_PuntosRow(ByVal row As GIS_PuntosRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "GIS_PuntosDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class GISCoordenadasDataTable
        Inherits Global.System.Data.TypedTableBase(Of GISCoordenadasRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnSumaX As Global.System.Data.DataColumn
        
        Private columnSumaY As Global.System.Data.DataColumn
        
        Private columnmultX As Global.System.Data.DataColumn
        
        Private columnmultY As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "GISCoordenadas"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property SumaXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumaX
            End Get
        End Property
        
        Public ReadOnly Property SumaYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumaY
            End Get
        End Property
        
        Public ReadOnly Property multXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmultX
            End Get
        End Property
        
        Public ReadOnly Property multYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmultY
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As GISCoordenadasRow
            Get
                Return CType(Me.Rows(index),GISCoordenadasRow)
            End Get
        End Property
        
        Public Event GISCoordenadasRowChanging As GISCoordenadasRowChangeEventHandler
        
        Public Event GISCoordenadasRowChanged As GISCoordenadasRowChangeEventHandler
        
        Public Event GISCoordenadasRowDeleting As GISCoordenadasRowChangeEventHandler
        
        Public Event GISCoordenadasRowDeleted As GISCoordenadasRowChangeEventHandler
        
        Public Function FindByCodEscenario(ByVal CodEscenario As Integer) As GISCoordenadasRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario}),GISCoordenadasRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GISCoordenadasDataTable = CType(MyBase.Clone,GISCoordenadasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GISCoordenadasDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnSumaX = MyBase.Columns("SumaX")
            Me.columnSumaY = MyBase.Columns("SumaY")
            Me.columnmultX = MyBase.Columns("multX")
            Me.columnmultY = MyBase.Columns("multY")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnSumaX = New Global.System.Data.DataColumn("SumaX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumaX)
            Me.columnSumaY = New Global.System.Data.DataColumn("SumaY", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumaY)
            Me.columnmultX = New Global.System.Data.DataColumn("multX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmultX)
            Me.columnmultY = New Global.System.Data.DataColumn("multY", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmultY)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnCodEscenario.Unique = true
        End Sub
        
        Public Function NewGISCoordenadasRow() As GISCoordenadasRow
            Return CType(Me.NewRow,GISCoordenadasRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GISCoordenadasRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GISCoordenadasRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.GISCoordenadasRowChangedEvent) Is Nothing) Then
                RaiseEvent GISCoordenadasRowChanged(Me, New GISCoordenadasRowChangeEvent(CType(e.Row,GISCoordenadasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.GISCoordenadasRowChangingEvent) Is Nothing) Then
                RaiseEvent GISCoordenadasRowChanging(Me, New GISCoordenadasRowChangeEvent(CType(e.Row,GISCoordenadasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.GISCoordenadasRowDeletedEvent) Is Nothing) Then
                RaiseEvent GISCoordenadasRowDeleted(Me, New GISCoordenadasRowChangeEvent(CType(e.Row,GISCoordenadasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.GISCoordenadasRowDeletingEvent) Is Nothing) Then
                RaiseEvent GISCoordenadasRowDeleting(Me, New GISCoordenadasRowChangeEvent(CType(e.Row,GISCoordenadasRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveGISCoordenadasRow(ByVal row As GISCoordenadasRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "GISCoordenadasDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class GistoSimGesDataTable
        Inherits Global.System.Data.TypedTableBase(Of GistoSimGesRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnIdGis As Global.System.Data.DataColumn
        
        Private columnIdCapa As Global.System.Data.DataColumn
        
        Private columnCodElem As Global.System.Data.DataColumn
        
        Private columnCodTipoElem As Global.System.Data.DataColumn
        
        Private columnArea As Global.System.Data.DataColumn
        
        Private columnEtiqueta As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "GistoSimGes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property IdGisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdGis
            End Get
        End Property
        
        Public ReadOnly Property IdCapaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIdCapa
            End Get
        End Property
        
        Public ReadOnly Property CodElemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElem
            End Get
        End Property
        
        Public ReadOnly Property CodTipoElemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodTipoElem
            End Get
        End Property
        
        Public ReadOnly Property AreaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArea
            End Get
        End Property
        
        Public ReadOnly Property EtiquetaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEtiqueta
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As GistoSimGesRow
            Get
                Return CType(Me.Rows(index),GistoSimGesRow)
            End Get
        End Property
        
        Public Event GistoSimGesRowChanging As GistoSimGesRowChangeEventHandler
        
        Public Event GistoSimGesRowChanged As GistoSimGesRowChangeEventHandler
        
        Public Event GistoSimGesRowDeleting As GistoSimGesRowChangeEventHandler
        
        Public Event GistoSimGesRowDeleted As GistoSimGesRowChangeEventHandler
        
        Public Overloads Function AddGistoSimGesRow( _
                    ByVal CodEscenario As Integer,  _
                    ByVal IdGis As String,  _
                    ByVal IdCapa As Integer,  _
                    ByVal CodElem As Integer,  _
                    ByVal CodTipoElem As Integer,  _
                    ByVal Area As Double,  _
                    ByVal Etiqueta As String) As GistoSimGesRow
            Dim rowGistoSimGesRow As GistoSimGesRow = CType(Me.NewRow,GistoSimGesRow)
            Dim columnValuesArray() As Object = New Object() {CodEscenario, IdGis, IdCapa, CodElem, CodTipoElem, Area, Etiqueta}
            rowGistoSimGesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowGistoSimGesRow)
            Return rowGistoSimGesRow
        End Function
        
        Public Function FindByCodEscenarioIdCapaIdGis(ByVal CodEscenario As Integer, ByVal IdCapa As Integer, ByVal IdGis As String) As GistoSimGesRow
            Return CType(Me.Rows.Find(New Object() {CodEscenario, IdCapa, IdGis}),GistoSimGesRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GistoSimGesDataTable = CType(MyBase.Clone,GistoSimGesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GistoSimGesDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnIdGis = MyBase.Columns("IdGis")
            Me.columnIdCapa = MyBase.Columns("IdCapa")
            Me.columnCodElem = MyBase.Columns("CodElem")
            Me.columnCodTipoElem = MyBase.Columns("CodTipoElem")
            Me.columnArea = MyBase.Columns("Area")
            Me.columnEtiqueta = MyBase.Columns("Etiqueta")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnIdGis = New Global.System.Data.DataColumn("IdGis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdGis)
            Me.columnIdCapa = New Global.System.Data.DataColumn("IdCapa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIdCapa)
            Me.columnCodElem = New Global.System.Data.DataColumn("CodElem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElem)
            Me.columnCodTipoElem = New Global.System.Data.DataColumn("CodTipoElem", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodTipoElem)
            Me.columnArea = New Global.System.Data.DataColumn("Area", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArea)
            Me.columnEtiqueta = New Global.System.Data.DataColumn("Etiqueta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEtiqueta)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodEscenario, Me.columnIdCapa, Me.columnIdGis}, true))
            Me.columnCodEscenario.AllowDBNull = false
            Me.columnIdGis.AllowDBNull = false
            Me.columnIdGis.MaxLength = 255
            Me.columnIdCapa.AllowDBNull = false
            Me.columnEtiqueta.MaxLength = 255
        End Sub
        
        Public Function NewGistoSimGesRow() As GistoSimGesRow
            Return CType(Me.NewRow,GistoSimGesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GistoSimGesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GistoSimGesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.GistoSimGesRowChangedEvent) Is Nothing) Then
                RaiseEvent GistoSimGesRowChanged(Me, New GistoSimGesRowChangeEvent(CType(e.Row,GistoSimGesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.GistoSimGesRowChangingEvent) Is Nothing) Then
                RaiseEvent GistoSimGesRowChanging(Me, New GistoSimGesRowChangeEvent(CType(e.Row,GistoSimGesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.GistoSimGesRowDeletedEvent) Is Nothing) Then
                RaiseEvent GistoSimGesRowDeleted(Me, New GistoSimGesRowChangeEvent(CType(e.Row,GistoSimGesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.GistoSimGesRowDeletingEvent) Is Nothing) Then
                RaiseEvent GistoSimGesRowDeleting(Me, New GistoSimGesRowChangeEvent(CType(e.Row,GistoSimGesRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveGistoSimGesRow(ByVal row As GistoSimGesRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "GistoSimGesDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class GisCapasDataTable
        Inherits Global.System.Data.TypedTableBase(Of GisCapasRow)
        
        Private columnId As Global.System.Data.DataColumn
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCapa As Global.System.Data.DataColumn
        
        Private columnShapefile As Global.System.Data.DataColumn
        
        Private columnGrupo As Global.System.Data.DataColumn
        
        Private columnOrden As Global.System.Data.DataColumn
        
        Private columnCodArea As Global.System.Data.DataColumn
        
        Private columnCodTipoMasa As Global.System.Data.DataColumn
        
        Private columnCampoID As Global.System.Data.DataColumn
        
        Private columnCampoEtiqueta As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "GisCapas"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId
            End Get
        End Property
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CapaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapa
            End Get
        End Property
        
        Public ReadOnly Property ShapefileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShapefile
            End Get
        End Property
        
        Public ReadOnly Property GrupoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrupo
            End Get
        End Property
        
        Public ReadOnly Property OrdenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrden
            End Get
        End Property
        
        Public ReadOnly Property CodAreaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodArea
            End Get
        End Property
        
        Public ReadOnly Property CodTipoMasaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodTipoMasa
            End Get
        End Property
        
        Public ReadOnly Property CampoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampoID
            End Get
        End Property
        
        Public ReadOnly Property CampoEtiquetaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampoEtiqueta
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As GisCapasRow
            Get
                Return CType(Me.Rows(index),GisCapasRow)
            End Get
        End Property
        
        Public Event GisCapasRowChanging As GisCapasRowChangeEventHandler
        
        Public Event GisCapasRowChanged As GisCapasRowChangeEventHandler
        
        Public Event GisCapasRowDeleting As GisCapasRowChangeEventHandler
        
        Public Event GisCapasRowDeleted As GisCapasRowChangeEventHandler
        
        Public Overloads Sub AddGisCapasRow(ByVal row As GisCapasRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Function FindById(ByVal Id As Integer) As GisCapasRow
            Return CType(Me.Rows.Find(New Object() {Id}),GisCapasRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GisCapasDataTable = CType(MyBase.Clone,GisCapasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GisCapasDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnId = MyBase.Columns("Id")
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCapa = MyBase.Columns("Capa")
            Me.columnShapefile = MyBase.Columns("Shapefile")
            Me.columnGrupo = MyBase.Columns("Grupo")
            Me.columnOrden = MyBase.Columns("Orden")
            Me.columnCodArea = MyBase.Columns("CodArea")
            Me.columnCodTipoMasa = MyBase.Columns("CodTipoMasa")
            Me.columnCampoID = MyBase.Columns("CampoID")
            Me.columnCampoEtiqueta = MyBase.Columns("CampoEtiqueta")
        End Sub
        
        Private Sub InitClass()
            Me.columnId = New Global.System.Data.DataColumn("Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId)
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCapa = New Global.System.Data.DataColumn("Capa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapa)
            Me.columnShapefile = New Global.System.Data.DataColumn("Shapefile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShapefile)
            Me.columnGrupo = New Global.System.Data.DataColumn("Grupo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrupo)
            Me.columnOrden = New Global.System.Data.DataColumn("Orden", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrden)
            Me.columnCodArea = New Global.System.Data.DataColumn("CodArea", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodArea)
            Me.columnCodTipoMasa = New Global.System.Data.DataColumn("CodTipoMasa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodTipoMasa)
            Me.columnCampoID = New Global.System.Data.DataColumn("CampoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampoID)
            Me.columnCampoEtiqueta = New Global.System.Data.DataColumn("CampoEtiqueta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCampoEtiqueta)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnId}, true))
            Me.columnId.AutoIncrement = true
            Me.columnId.AutoIncrementSeed = -1
            Me.columnId.AutoIncrementStep = -1
            Me.columnId.AllowDBNull = false
            Me.columnId.Unique = true
            Me.columnCapa.MaxLength = 255
            Me.columnShapefile.MaxLength = 255
            Me.columnGrupo.MaxLength = 255
            Me.columnCodArea.MaxLength = 255
            Me.columnCampoID.MaxLength = 255
            Me.columnCampoEtiqueta.MaxLength = 255
        End Sub
        
        Public Function NewGisCapasRow() As GisCapasRow
            Return CType(Me.NewRow,GisCapasRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GisCapasRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GisCapasRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.GisCapasRowChangedEvent) Is Nothing) Then
                RaiseEvent GisCapasRowChanged(Me, New GisCapasRowChangeEvent(CType(e.Row,GisCapasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.GisCapasRowChangingEvent) Is Nothing) Then
                RaiseEvent GisCapasRowChanging(Me, New GisCapasRowChangeEvent(CType(e.Row,GisCapasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.GisCapasRowDeletedEvent) Is Nothing) Then
                RaiseEvent GisCapasRowDeleted(Me, New GisCapasRowChangeEvent(CType(e.Row,GisCapasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.GisCapasRowDeletingEvent) Is Nothing) Then
                RaiseEvent GisCapasRowDeleting(Me, New GisCapasRowChangeEvent(CType(e.Row,GisCapasRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveGisCapasRow(ByVal row As GisCapasRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "GisCapasDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TAuxFuncionesCapaDataTable
        Inherits Global.System.Data.TypedTableBase(Of TAuxFuncionesCapaRow)
        
        Private columnCodFuncion As Global.System.Data.DataColumn
        
        Private columnFuncion As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TAuxFuncionesCapa"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodFuncionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodFuncion
            End Get
        End Property
        
        Public ReadOnly Property FuncionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuncion
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TAuxFuncionesCapaRow
            Get
                Return CType(Me.Rows(index),TAuxFuncionesCapaRow)
            End Get
        End Property
        
        Public Event TAuxFuncionesCapaRowChanging As TAuxFuncionesCapaRowChangeEventHandler
        
        Public Event TAuxFuncionesCapaRowChanged As TAuxFuncionesCapaRowChangeEventHandler
        
        Public Event TAuxFuncionesCapaRowDeleting As TAuxFuncionesCapaRowChangeEventHandler
        
        Public Event TAuxFuncionesCapaRowDeleted As TAuxFuncionesCapaRowChangeEventHandler
        
        Public Function FindByCodFuncion(ByVal CodFuncion As Integer) As TAuxFuncionesCapaRow
            Return CType(Me.Rows.Find(New Object() {CodFuncion}),TAuxFuncionesCapaRow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TAuxFuncionesCapaDataTable = CType(MyBase.Clone,TAuxFuncionesCapaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TAuxFuncionesCapaDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodFuncion = MyBase.Columns("CodFuncion")
            Me.columnFuncion = MyBase.Columns("Funcion")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodFuncion = New Global.System.Data.DataColumn("CodFuncion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodFuncion)
            Me.columnFuncion = New Global.System.Data.DataColumn("Funcion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuncion)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodFuncion}, true))
            Me.columnCodFuncion.AllowDBNull = false
            Me.columnCodFuncion.Unique = true
            Me.columnFuncion.MaxLength = 50
        End Sub
        
        Public Function NewTAuxFuncionesCapaRow() As TAuxFuncionesCapaRow
            Return CType(Me.NewRow,TAuxFuncionesCapaRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TAuxFuncionesCapaRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TAuxFuncionesCapaRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TAuxFuncionesCapaRowChangedEvent) Is Nothing) Then
                RaiseEvent TAuxFuncionesCapaRowChanged(Me, New TAuxFuncionesCapaRowChangeEvent(CType(e.Row,TAuxFuncionesCapaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TAuxFuncionesCapaRowChangingEvent) Is Nothing) Then
                RaiseEvent TAuxFuncionesCapaRowChanging(Me, New TAuxFuncionesCapaRowChangeEvent(CType(e.Row,TAuxFuncionesCapaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TAuxFuncionesCapaRowDeletedEvent) Is Nothing) Then
                RaiseEvent TAuxFuncionesCapaRowDeleted(Me, New TAuxFuncionesCapaRowChangeEvent(CType(e.Row,TAuxFuncionesCapaRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TAuxFuncionesCapaRowDeletingEvent) Is Nothing) Then
                RaiseEvent TAuxFuncionesCapaRowDeleting(Me, New TAuxFuncionesCapaRowChangeEvent(CType(e.Row,TAuxFuncionesCapaRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTAuxFuncionesCapaRow(ByVal row As TAuxFuncionesCapaRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TAuxFuncionesCapaDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class PlayDatosDataTable
        Inherits Global.System.Data.TypedTableBase(Of PlayDatosRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "PlayDatos"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As PlayDatosRow
            Get
                Return CType(Me.Rows(index),PlayDatosRow)
            End Get
        End Property
        
        Public Event PlayDatosRowChanging As PlayDatosRowChangeEventHandler
        
        Public Event PlayDatosRowChanged As PlayDatosRowChangeEventHandler
        
        Public Event PlayDatosRowDeleting As PlayDatosRowChangeEventHandler
        
        Public Event PlayDatosRowDeleted As PlayDatosRowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PlayDatosDataTable = CType(MyBase.Clone,PlayDatosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PlayDatosDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
        End Sub
        
        Public Function NewPlayDatosRow() As PlayDatosRow
            Return CType(Me.NewRow,PlayDatosRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PlayDatosRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PlayDatosRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PlayDatosRowChangedEvent) Is Nothing) Then
                RaiseEvent PlayDatosRowChanged(Me, New PlayDatosRowChangeEvent(CType(e.Row,PlayDatosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PlayDatosRowChangingEvent) Is Nothing) Then
                RaiseEvent PlayDatosRowChanging(Me, New PlayDatosRowChangeEvent(CType(e.Row,PlayDatosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PlayDatosRowDeletedEvent) Is Nothing) Then
                RaiseEvent PlayDatosRowDeleted(Me, New PlayDatosRowChangeEvent(CType(e.Row,PlayDatosRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PlayDatosRowDeletingEvent) Is Nothing) Then
                RaiseEvent PlayDatosRowDeleting(Me, New PlayDatosRowChangeEvent(CType(e.Row,PlayDatosRow), e.Action))
            End If
        End Sub
        
        Public Sub RemovePlayDatosRow(ByVal row As PlayDatosRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "PlayDatosDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DatosCalidadDataTable
        Inherits Global.System.Data.TypedTableBase(Of DatosCalidadRow)
        
        Private columnParámetro As Global.System.Data.DataColumn
        
        Private columnValor As Global.System.Data.DataColumn
        
        Private columnUnidades As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "DatosCalidad"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property ParámetroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParámetro
            End Get
        End Property
        
        Public ReadOnly Property ValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor
            End Get
        End Property
        
        Public ReadOnly Property UnidadesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnidades
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As DatosCalidadRow
            Get
                Return CType(Me.Rows(index),DatosCalidadRow)
            End Get
        End Property
        
        Public Event DatosCalidadRowChanging As DatosCalidadRowChangeEventHandler
        
        Public Event DatosCalidadRowChanged As DatosCalidadRowChangeEventHandler
        
        Public Event DatosCalidadRowDeleting As DatosCalidadRowChangeEventHandler
        
        Public Event DatosCalidadRowDeleted As DatosCalidadRowChangeEventHandler
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DatosCalidadDataTable = CType(MyBase.Clone,DatosCalidadDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DatosCalidadDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnParámetro = MyBase.Columns("Parámetro")
            Me.columnValor = MyBase.Columns("Valor")
            Me.columnUnidades = MyBase.Columns("Unidades")
        End Sub
        
        Private Sub InitClass()
            Me.columnParámetro = New Global.System.Data.DataColumn("Parámetro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParámetro)
            Me.columnValor = New Global.System.Data.DataColumn("Valor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor)
            Me.columnUnidades = New Global.System.Data.DataColumn("Unidades", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnidades)
        End Sub
        
        Public Function NewDatosCalidadRow() As DatosCalidadRow
            Return CType(Me.NewRow,DatosCalidadRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DatosCalidadRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DatosCalidadRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DatosCalidadRowChangedEvent) Is Nothing) Then
                RaiseEvent DatosCalidadRowChanged(Me, New DatosCalidadRowChangeEvent(CType(e.Row,DatosCalidadRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DatosCalidadRowChangingEvent) Is Nothing) Then
                RaiseEvent DatosCalidadRowChanging(Me, New DatosCalidadRowChangeEvent(CType(e.Row,DatosCalidadRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DatosCalidadRowDeletedEvent) Is Nothing) Then
                RaiseEvent DatosCalidadRowDeleted(Me, New DatosCalidadRowChangeEvent(CType(e.Row,DatosCalidadRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DatosCalidadRowDeletingEvent) Is Nothing) Then
                RaiseEvent DatosCalidadRowDeleting(Me, New DatosCalidadRowChangeEvent(CType(e.Row,DatosCalidadRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveDatosCalidadRow(ByVal row As DatosCalidadRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "DatosCalidadDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class MC_CurvasDataTable
        Inherits Global.System.Data.TypedTableBase(Of MC_CurvasRow)
        
        Private columnMes As Global.System.Data.DataColumn
        
        Private columnValor As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MC_Curvas"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property MesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMes
            End Get
        End Property
        
        Public ReadOnly Property ValorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As MC_CurvasRow
            Get
                Return CType(Me.Rows(index),MC_CurvasRow)
            End Get
        End Property
        
        Public Event MC_CurvasRowChanging As MC_CurvasRowChangeEventHandler
        
        Public Event MC_CurvasRowChanged As MC_CurvasRowChangeEventHandler
        
        Public Event MC_CurvasRowDeleting As MC_CurvasRowChangeEventHandler
        
        Public Event MC_CurvasRowDeleted As MC_CurvasRowChangeEventHandler
        
        Public Overloads Function AddMC_CurvasRow( _
                    ByVal Mes As String,  _
                    ByVal Valor As Double) As MC_CurvasRow
            Dim rowMC_CurvasRow As MC_CurvasRow = CType(Me.NewRow,MC_CurvasRow)
            Dim columnValuesArray() As Object = New Object() {Mes, Valor}
            rowMC_CurvasRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMC_CurvasRow)
            Return rowMC_CurvasRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MC_CurvasDataTable = CType(MyBase.Clone,MC_CurvasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MC_CurvasDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnMes = MyBase.Columns("Mes")
            Me.columnValor = MyBase.Columns("Valor")
        End Sub
        
        Private Sub InitClass()
            Me.columnMes = New Global.System.Data.DataColumn("Mes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMes)
            Me.columnValor = New Global.System.Data.DataColumn("Valor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor)
        End Sub
        
        Public Function NewMC_CurvasRow() As MC_CurvasRow
            Return CType(Me.NewRow,MC_CurvasRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MC_CurvasRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MC_CurvasRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MC_CurvasRowChangedEvent) Is Nothing) Then
                RaiseEvent MC_CurvasRowChanged(Me, New MC_CurvasRowChangeEvent(CType(e.Row,MC_CurvasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MC_CurvasRowChangingEvent) Is Nothing) Then
                RaiseEvent MC_CurvasRowChanging(Me, New MC_CurvasRowChangeEvent(CType(e.Row,MC_CurvasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MC_CurvasRowDeletedEvent) Is Nothing) Then
                RaiseEvent MC_CurvasRowDeleted(Me, New MC_CurvasRowChangeEvent(CType(e.Row,MC_CurvasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MC_CurvasRowDeletingEvent) Is Nothing) Then
                RaiseEvent MC_CurvasRowDeleting(Me, New MC_CurvasRowChangeEvent(CType(e.Row,MC_CurvasRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveMC_CurvasRow(ByVal row As MC_CurvasRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "MC_CurvasDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TiposAEDataTable
        Inherits Global.System.Data.TypedTableBase(Of TiposAERow)
        
        Private columnTipo As Global.System.Data.DataColumn
        
        Private columnNombre As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "TiposAE"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property TipoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipo
            End Get
        End Property
        
        Public ReadOnly Property NombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombre
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As TiposAERow
            Get
                Return CType(Me.Rows(index),TiposAERow)
            End Get
        End Property
        
        Public Event TiposAERowChanging As TiposAERowChangeEventHandler
        
        Public Event TiposAERowChanged As TiposAERowChangeEventHandler
        
        Public Event TiposAERowDeleting As TiposAERowChangeEventHandler
        
        Public Event TiposAERowDeleted As TiposAERowChangeEventHandler
        
        Public Overloads Function AddTiposAERow( _
                    ByVal Tipo As Integer,  _
                    ByVal Nombre As String) As TiposAERow
            Dim rowTiposAERow As TiposAERow = CType(Me.NewRow,TiposAERow)
            Dim columnValuesArray() As Object = New Object() {Tipo, Nombre}
            rowTiposAERow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTiposAERow)
            Return rowTiposAERow
        End Function
        
        Public Function FindByTipo(ByVal Tipo As Integer) As TiposAERow
            Return CType(Me.Rows.Find(New Object() {Tipo}),TiposAERow)
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TiposAEDataTable = CType(MyBase.Clone,TiposAEDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TiposAEDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnTipo = MyBase.Columns("Tipo")
            Me.columnNombre = MyBase.Columns("Nombre")
        End Sub
        
        Private Sub InitClass()
            Me.columnTipo = New Global.System.Data.DataColumn("Tipo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo)
            Me.columnNombre = New Global.System.Data.DataColumn("Nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombre)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTipo}, true))
            Me.columnTipo.AllowDBNull = false
            Me.columnTipo.Unique = true
        End Sub
        
        Public Function NewTiposAERow() As TiposAERow
            Return CType(Me.NewRow,TiposAERow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TiposAERow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TiposAERow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TiposAERowChangedEvent) Is Nothing) Then
                RaiseEvent TiposAERowChanged(Me, New TiposAERowChangeEvent(CType(e.Row,TiposAERow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TiposAERowChangingEvent) Is Nothing) Then
                RaiseEvent TiposAERowChanging(Me, New TiposAERowChangeEvent(CType(e.Row,TiposAERow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TiposAERowDeletedEvent) Is Nothing) Then
                RaiseEvent TiposAERowDeleted(Me, New TiposAERowChangeEvent(CType(e.Row,TiposAERow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TiposAERowDeletingEvent) Is Nothing) Then
                RaiseEvent TiposAERowDeleting(Me, New TiposAERowChangeEvent(CType(e.Row,TiposAERow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveTiposAERow(ByVal row As TiposAERow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "TiposAEDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class SimRiskVolIniEmbalsesDataTable
        Inherits Global.System.Data.TypedTableBase(Of SimRiskVolIniEmbalsesRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnNombre As Global.System.Data.DataColumn
        
        Private columnVolIni As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "SimRiskVolIniEmbalses"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property NombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombre
            End Get
        End Property
        
        Public ReadOnly Property VolIniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolIni
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As SimRiskVolIniEmbalsesRow
            Get
                Return CType(Me.Rows(index),SimRiskVolIniEmbalsesRow)
            End Get
        End Property
        
        Public Event SimRiskVolIniEmbalsesRowChanging As SimRiskVolIniEmbalsesRowChangeEventHandler
        
        Public Event SimRiskVolIniEmbalsesRowChanged As SimRiskVolIniEmbalsesRowChangeEventHandler
        
        Public Event SimRiskVolIniEmbalsesRowDeleting As SimRiskVolIniEmbalsesRowChangeEventHandler
        
        Public Event SimRiskVolIniEmbalsesRowDeleted As SimRiskVolIniEmbalsesRowChangeEventHandler
        
        Public Overloads Function AddSimRiskVolIniEmbalsesRow( _
                    ByVal CodEscenario As Integer,  _
                    ByVal CodElemento As Integer,  _
                    ByVal Nombre As String,  _
                    ByVal VolIni As Single) As SimRiskVolIniEmbalsesRow
            Dim rowSimRiskVolIniEmbalsesRow As SimRiskVolIniEmbalsesRow = CType(Me.NewRow,SimRiskVolIniEmbalsesRow)
            Dim columnValuesArray() As Object = New Object() {CodEscenario, CodElemento, Nombre, VolIni}
            rowSimRiskVolIniEmbalsesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSimRiskVolIniEmbalsesRow)
            Return rowSimRiskVolIniEmbalsesRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SimRiskVolIniEmbalsesDataTable = CType(MyBase.Clone,SimRiskVolIniEmbalsesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SimRiskVolIniEmbalsesDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnNombre = MyBase.Columns("Nombre")
            Me.columnVolIni = MyBase.Columns("VolIni")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnNombre = New Global.System.Data.DataColumn("Nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombre)
            Me.columnVolIni = New Global.System.Data.DataColumn("VolIni", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolIni)
        End Sub
        
        Public Function NewSimRiskVolIniEmbalsesRow() As SimRiskVolIniEmbalsesRow
            Return CType(Me.NewRow,SimRiskVolIniEmbalsesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SimRiskVolIniEmbalsesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SimRiskVolIniEmbalsesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SimRiskVolIniEmbalsesRowChangedEvent) Is Nothing) Then
                RaiseEvent SimRiskVolIniEmbalsesRowChanged(Me, New SimRiskVolIniEmbalsesRowChangeEvent(CType(e.Row,SimRiskVolIniEmbalsesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SimRiskVolIniEmbalsesRowChangingEvent) Is Nothing) Then
                RaiseEvent SimRiskVolIniEmbalsesRowChanging(Me, New SimRiskVolIniEmbalsesRowChangeEvent(CType(e.Row,SimRiskVolIniEmbalsesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SimRiskVolIniEmbalsesRowDeletedEvent) Is Nothing) Then
                RaiseEvent SimRiskVolIniEmbalsesRowDeleted(Me, New SimRiskVolIniEmbalsesRowChangeEvent(CType(e.Row,SimRiskVolIniEmbalsesRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SimRiskVolIniEmbalsesRowDeletingEvent) Is Nothing) Then
                RaiseEvent SimRiskVolIniEmbalsesRowDeleting(Me, New SimRiskVolIniEmbalsesRowChangeEvent(CType(e.Row,SimRiskVolIniEmbalsesRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveSimRiskVolIniEmbalsesRow(ByVal row As SimRiskVolIniEmbalsesRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "SimRiskVolIniEmbalsesDataTable")
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class SimRiskAporPreviasDataTable
        Inherits Global.System.Data.TypedTableBase(Of SimRiskAporPreviasRow)
        
        Private columnCodEscenario As Global.System.Data.DataColumn
        
        Private columnCodElemento As Global.System.Data.DataColumn
        
        Private columnNombre As Global.System.Data.DataColumn
        
        Private columnValort1 As Global.System.Data.DataColumn
        
        Private columnValort2 As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "SimRiskAporPrevias"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public ReadOnly Property CodEscenarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEscenario
            End Get
        End Property
        
        Public ReadOnly Property CodElementoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodElemento
            End Get
        End Property
        
        Public ReadOnly Property NombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombre
            End Get
        End Property
        
        Public ReadOnly Property Valort1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValort1
            End Get
        End Property
        
        Public ReadOnly Property Valort2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValort2
            End Get
        End Property
        
        <Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As SimRiskAporPreviasRow
            Get
                Return CType(Me.Rows(index),SimRiskAporPreviasRow)
            End Get
        End Property
        
        Public Event SimRiskAporPreviasRowChanging As SimRiskAporPreviasRowChangeEventHandler
        
        Public Event SimRiskAporPreviasRowChanged As SimRiskAporPreviasRowChangeEventHandler
        
        Public Event SimRiskAporPreviasRowDeleting As SimRiskAporPreviasRowChangeEventHandler
        
        Public Event SimRiskAporPreviasRowDeleted As SimRiskAporPreviasRowChangeEventHandler
        
        Public Overloads Function AddSimRiskAporPreviasRow( _
                    ByVal CodEscenario As String,  _
                    ByVal CodElemento As String,  _
                    ByVal Nombre As String,  _
                    ByVal Valort1 As Single,  _
                    ByVal Valort2 As Single) As SimRiskAporPreviasRow
            Dim rowSimRiskAporPreviasRow As SimRiskAporPreviasRow = CType(Me.NewRow,SimRiskAporPreviasRow)
            Dim columnValuesArray() As Object = New Object() {CodEscenario, CodElemento, Nombre, Valort1, Valort2}
            rowSimRiskAporPreviasRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSimRiskAporPreviasRow)
            Return rowSimRiskAporPreviasRow
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SimRiskAporPreviasDataTable = CType(MyBase.Clone,SimRiskAporPreviasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SimRiskAporPreviasDataTable()
        End Function
        
        Friend Sub InitVars()
            Me.columnCodEscenario = MyBase.Columns("CodEscenario")
            Me.columnCodElemento = MyBase.Columns("CodElemento")
            Me.columnNombre = MyBase.Columns("Nombre")
            Me.columnValort1 = MyBase.Columns("Valort1")
            Me.columnValort2 = MyBase.Columns("Valort2")
        End Sub
        
        Private Sub InitClass()
            Me.columnCodEscenario = New Global.System.Data.DataColumn("CodEscenario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEscenario)
            Me.columnCodElemento = New Global.System.Data.DataColumn("CodElemento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodElemento)
            Me.columnNombre = New Global.System.Data.DataColumn("Nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombre)
            Me.columnValort1 = New Global.System.Data.DataColumn("Valort1", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValort1)
            Me.columnValort2 = New Global.System.Data.DataColumn("Valort2", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValort2)
        End Sub
        
        Public Function NewSimRiskAporPreviasRow() As SimRiskAporPreviasRow
            Return CType(Me.NewRow,SimRiskAporPreviasRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SimRiskAporPreviasRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SimRiskAporPreviasRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SimRiskAporPreviasRowChangedEvent) Is Nothing) Then
                RaiseEvent SimRiskAporPreviasRowChanged(Me, New SimRiskAporPreviasRowChangeEvent(CType(e.Row,SimRiskAporPreviasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SimRiskAporPreviasRowChangingEvent) Is Nothing) Then
                RaiseEvent SimRiskAporPreviasRowChanging(Me, New SimRiskAporPreviasRowChangeEvent(CType(e.Row,SimRiskAporPreviasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SimRiskAporPreviasRowDeletedEvent) Is Nothing) Then
                RaiseEvent SimRiskAporPreviasRowDeleted(Me, New SimRiskAporPreviasRowChangeEvent(CType(e.Row,SimRiskAporPreviasRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SimRiskAporPreviasRowDeletingEvent) Is Nothing) Then
                RaiseEvent SimRiskAporPreviasRowDeleting(Me, New SimRiskAporPreviasRowChangeEvent(CType(e.Row,SimRiskAporPreviasRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveSimRiskAporPreviasRow(ByVal row As SimRiskAporPreviasRow)
            Me.Rows.Remove(row)
        End Sub
        
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Return AQTDataSet.DameEsquemaTabla(xs, "SimRiskAporPreviasDataTable")
        End Function
    End Class
    
End Class
