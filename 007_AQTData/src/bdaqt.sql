-- Esquema de la base de datos vacía de un proyecto (bdaqt.0), en SQL de SQLite: lo ejecuta
-- sqlite3 al compilar. Las tablas de EvalHid van aparte, en bdaqt.evalhid.sql.
-- Columnas con el nombre y el tipo de las DataTable de AQTDataSet; las claves primarias son las de
-- los FindBy…; los autonuméricos, INTEGER PRIMARY KEY AUTOINCREMENT. FLOAT4 es el Single de
-- Jet (afinidad REAL en SQLite; el sustituto de OleDb lo lee como Single) y DOUBLE el Double.

CREATE TABLE Aportacion (
    FuenteDatos INTEGER,
    CodElemento INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    FuenteDatosCalidad SMALLINT,
    FuenteDatosCalidadToxicos SMALLINT,
    PRIMARY KEY (CodElemento, CodEscenario)
);

CREATE TABLE BombeosAdic (
    gtQMaxBombeo FLOAT4,
    gtValUmbPC FLOAT4,
    gtNPrioridad INTEGER,
    gtNivelSumMax FLOAT4,
    pCodAcuifBombeo INTEGER,
    CodElemento INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    pAccElemBombeo INTEGER,
    pParContBombeo INTEGER,
    OP_NivDem DOUBLE,
    PRIMARY KEY (CodElemento, CodEscenario)
);

CREATE TABLE CentralHidro (
    pQMax FLOAT4,
    pQMinTurb FLOAT4,
    pCoefEnergia FLOAT4,
    pCMinTurb FLOAT4,
    pCodEmbalsePie INTEGER,
    PSBCBC FLOAT4,
    gtNPrioridad INTEGER,
    gtIndAlarma INTEGER,
    CodElemento INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    RKCoefRestr DOUBLE DEFAULT 0,
    PRIMARY KEY (CodElemento, CodEscenario)
);

CREATE TABLE DemandaCons (
    pAccElemBombeo INTEGER,
    pParContBombeo INTEGER,
    pAccElemRecarga INTEGER,
    aGC10A FLOAT4,
    aGC2A FLOAT4,
    aGC1A FLOAT4,
    aGFAFA FLOAT4,
    aGFAFM FLOAT4,
    aGFM FLOAT4,
    gtQMaxBombeo FLOAT4,
    gtCodDTM SMALLINT,
    gtValUmbPC FLOAT4,
    CodElemento INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    pAcuBombeo INTEGER,
    pAcuRecarga INTEGER,
    RKCoefRestr DOUBLE DEFAULT 0,
    aGCUm INTEGER DEFAULT 8,
    aGCU10a INTEGER DEFAULT 10,
    OP_N1 SMALLINT DEFAULT 50,
    OP_N2 SMALLINT DEFAULT 70,
    OP_N3 SMALLINT DEFAULT 90,
    OP_ElemRetorno SMALLINT DEFAULT -1,
    OP_CoefRetorno FLOAT4 DEFAULT 0,
    OP_NPrioridad SMALLINT DEFAULT 1,
    gtIndAlarma INTEGER DEFAULT -1,
    OP_NivDemBom DOUBLE,
    OP_NpriBom INTEGER,
    PRIMARY KEY (CodElemento, CodEscenario)
);

CREATE TABLE ElemRetorno (
    pNombre TEXT,
    pNudoConecta INTEGER,
    CodElemento INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    PRIMARY KEY (CodElemento, CodEscenario)
);

CREATE TABLE IndicAlarma (
    CodElemento INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    gtNombre TEXT,
    tipoElemento INTEGER,
    tipoCurva INTEGER,
    tipoAccion INTEGER,
    mesesAportacion INTEGER,
    PRIMARY KEY (CodElemento, CodEscenario)
);

CREATE TABLE Modelos (
    CodModelo INTEGER NOT NULL,
    NombreCorto TEXT,
    NombreLargo TEXT,
    Version FLOAT4,
    PRIMARY KEY (CodModelo)
);

CREATE TABLE RecargaArtif (
    AccElemRecarga INTEGER,
    CodAcuifDestino INTEGER,
    QMaxRecarga FLOAT4,
    CodElemento INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    PRIMARY KEY (CodElemento, CodEscenario)
);

CREATE TABLE TAuxArchivos (
    CodDato INTEGER NOT NULL,
    Columna INTEGER,
    Titulo TEXT,
    TipoDato INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    PRIMARY KEY (CodEscenario, CodDato, TipoDato)
);

CREATE TABLE TAuxElemTipo (
    CodElem INTEGER NOT NULL,
    Nombre TEXT,
    PRIMARY KEY (CodElem)
);

CREATE TABLE TAuxEscElem (
    CodEscenario INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    CodTipoElem INTEGER,
    NomElem TEXT,
    NudoOrigen INTEGER,
    NudoDestino INTEGER,
    NumUser INTEGER,
    RefExterna TEXT,
    PRIMARY KEY (CodEscenario, CodElemento)
);

CREATE TABLE TAuxGeomEmb (
    CodEscenario INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    id INTEGER NOT NULL,
    pCota FLOAT4,
    pSuperficie FLOAT4,
    pVolumen FLOAT4,
    PRIMARY KEY (CodEscenario, CodElemento, id)
);

CREATE TABLE TAuxIAEmbalses (
    CodEscenario INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    gtCodEmbalse INTEGER NOT NULL,
    PRIMARY KEY (CodEscenario, CodElemento, gtCodEmbalse)
);

CREATE TABLE TAuxIAVolCoef (
    CodEscenario INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    gtMes INTEGER,
    gtVolumen FLOAT4,
    gtCoeficiente FLOAT4,
    orden INTEGER NOT NULL,
    PRIMARY KEY (CodEscenario, CodElemento, orden)
);

CREATE TABLE TAuxMensualHistor (
    Annio SMALLINT NOT NULL,
    Mes TINYINT NOT NULL,
    Valor FLOAT4,
    TipoDato INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    PRIMARY KEY (CodEscenario, CodElemento, TipoDato, Annio, Mes)
);

CREATE TABLE TAuxMensualMedio (
    Mes INTEGER NOT NULL,
    Valor FLOAT4,
    TipoDato INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    PRIMARY KEY (CodEscenario, CodElemento, TipoDato, Mes)
);

CREATE TABLE TAuxParCont (
    CodParCont INTEGER NOT NULL,
    CodAcu INTEGER NOT NULL,
    Nombre TEXT,
    CodEscenario INTEGER NOT NULL,
    PRIMARY KEY (CodEscenario, CodAcu, CodParCont)
);

CREATE TABLE TAuxTipoDato (
    CodTipoDato INTEGER NOT NULL,
    TipoDato TEXT,
    PRIMARY KEY (CodTipoDato)
);

CREATE TABLE TomaDemanda (
    CodElemento INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    gtDotAnual FLOAT4,
    gtIndAlarma INTEGER,
    gtNPrioridad INTEGER,
    gtQAnualMensual INTEGER,
    pCoefConsumo FLOAT4,
    pCoefRetorno FLOAT4,
    pCotaToma FLOAT4,
    pElemRetorno INTEGER,
    RKCoefRestr DOUBLE DEFAULT 0,
    PRIMARY KEY (CodElemento, CodEscenario)
);

CREATE TABLE Embalses (
    CodElemento INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    aVInicial FLOAT4,
    CTApoHMA INTEGER,
    gtNPrioridad INTEGER,
    pAccElemInfilt INTEGER,
    pCodAcuifInfilt INTEGER,
    pInfCoefA FLOAT4,
    pInfCoefB FLOAT4,
    pInfCoefC FLOAT4,
    pNVertidos INTEGER,
    pQMaxSueltas FLOAT4,
    CTEvaHMA INTEGER DEFAULT 0,
    PRIMARY KEY (CodElemento, CodEscenario)
);

CREATE TABLE Acuiferos (
    CodElemento INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    pAlfa FLOAT4,
    aVInicial FLOAT4,
    gtValUmbPC FLOAT4,
    gtContBombeos INTEGER,
    AlfaRio FLOAT4,
    VolA_3n FLOAT4,
    VolB_3n FLOAT4,
    cS_rect FLOAT4,
    Tx_rect FLOAT4,
    Ty_rect FLOAT4,
    Lx_rect FLOAT4,
    Ly_rect FLOAT4,
    PRIMARY KEY (CodElemento, CodEscenario)
);

CREATE TABLE Conducciones (
    CodElemento INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    pCodAcuifInfilt INTEGER,
    gtIndAlarma INTEGER,
    pCotaEntrada FLOAT4,
    pCotaSalida FLOAT4,
    pInfCoefA FLOAT4,
    pInfCoefB FLOAT4,
    pInfCoefC FLOAT4,
    coefRepConAcu FLOAT4,
    gtCosteFlujo FLOAT4,
    pAccElemInfilt INTEGER,
    gtPriQMin INTEGER,
    gtVMaxAnual FLOAT4,
    pParControl INTEGER,
    gtIndCosteFlujo INTEGER,
    gtAccIndA SMALLINT,
    aNivelFallo INTEGER,
    OP_N1 INTEGER,
    OP_N2 INTEGER,
    OP_N3 INTEGER,
    PRIMARY KEY (CodElemento, CodEscenario)
);

CREATE TABLE AcuifAutovalores (
    CodEscenario INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    IndiceAutovalor INTEGER NOT NULL,
    Valor FLOAT4,
    PRIMARY KEY (CodEscenario, CodElemento, IndiceAutovalor)
);

CREATE TABLE AcuifEstadoInicial (
    CodEscenario INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    IndiceAutovalor INTEGER NOT NULL,
    Valor FLOAT4,
    PRIMARY KEY (CodEscenario, CodElemento, IndiceAutovalor)
);

CREATE TABLE MC_ctmt1orden (
    gtCodOrigen INTEGER NOT NULL,
    codCtte INTEGER NOT NULL,
    ctteDegradacion FLOAT4,
    velocSediment FLOAT4,
    CodEscenario INTEGER NOT NULL,
    PRIMARY KEY (CodEscenario, gtCodOrigen, codCtte)
);

CREATE TABLE MC_curvasModulacion (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    CodEscenario INTEGER,
    NomCurva TEXT,
    ene FLOAT4,
    feb FLOAT4,
    mar FLOAT4,
    abr FLOAT4,
    may FLOAT4,
    jun FLOAT4,
    jul FLOAT4,
    ago FLOAT4,
    sep FLOAT4,
    oct FLOAT4,
    nov FLOAT4,
    dic FLOAT4
);

CREATE TABLE MC_DatosGenerales (
    CodEscenario INTEGER NOT NULL,
    Titulo1 TEXT,
    Titulo2 TEXT,
    IdModelo INTEGER,
    ModTemper BOOLEAN,
    ModOD BOOLEAN,
    ModNitrogeno BOOLEAN,
    ModFito BOOLEAN,
    ModContArbitrarios INTEGER,
    NumToxicos INTEGER,
    MetodoTemp INTEGER,
    ArchAport TEXT,
    ArchResul TEXT,
    PRIMARY KEY (CodEscenario)
);

CREATE TABLE MC_Depuracion (
    CodEscenario INTEGER NOT NULL,
    codOrigen INTEGER NOT NULL,
    TipoContam INTEGER NOT NULL,
    concSalida FLOAT4,
    PRIMARY KEY (CodEscenario, codOrigen, TipoContam)
);

CREATE TABLE MC_DGConducciones (
    gtCodOrigen INTEGER NOT NULL,
    FormHidraul INTEGER,
    resultParciales BOOLEAN,
    difCalculo FLOAT4,
    longitud FLOAT4,
    dispersion FLOAT4,
    seSimula TINYINT,
    coefHidraul FLOAT4,
    anchoExpHidraul FLOAT4,
    pteSoCoefHidaul FLOAT4,
    pteTrExpHidraul FLOAT4,
    salinInicio FLOAT4,
    salinFinal FLOAT4,
    CodEscenario INTEGER NOT NULL,
    SimulaContDifusa BOOLEAN,
    PRIMARY KEY (CodEscenario, gtCodOrigen)
);

CREATE TABLE MC_DGEmbalses (
    gtCodOrigen INTEGER NOT NULL,
    NumCurvaDisp INTEGER,
    ncQentEpi INTEGER,
    ncQsalEpi INTEGER,
    ncTermoclina INTEGER,
    dispEpiHipo FLOAT4,
    fracEpiVIni FLOAT4,
    fracQentEpi FLOAT4,
    fracQsalEpi FLOAT4,
    valTermoclina FLOAT4,
    intTpoCalculo INTEGER,
    resParciales BOOLEAN,
    srEpilimnion BOOLEAN,
    CodEscenario INTEGER NOT NULL,
    srHipolimnion BOOLEAN,
    SimulaFlujoSedimentos BOOLEAN,
    PRIMARY KEY (CodEscenario, gtCodOrigen)
);

CREATE TABLE MC_OxigenoDisuelto (
    gtCodOrigen INTEGER NOT NULL,
    ctteReairKA FLOAT4,
    ctteDegrMatOrgKd FLOAT4,
    ctteSedimMatOrgVsd FLOAT4,
    ctteNitrifAmo FLOAT4,
    ctteDegrNitOrgKnoa FLOAT4,
    ctteDesnitrif FLOAT4,
    VelSedimNitOrg FLOAT4,
    ctteDegrFosOrg FLOAT4,
    velSedimFosOrg FLOAT4,
    ctteCrecimFito FLOAT4,
    CtteRespirFito FLOAT4,
    Isat FLOAT4,
    Kfosf FLOAT4,
    AlfaFit FLOAT4,
    Ke FLOAT4,
    ncVariacFotop INTEGER,
    Fotoperiodo FLOAT4,
    ncVariacRadAtm INTEGER,
    radiacMedia FLOAT4,
    velocViento FLOAT4,
    ncVariacVelocVto INTEGER,
    CodEscenario INTEGER NOT NULL,
    VelSedimFito FLOAT4,
    PRIMARY KEY (CodEscenario, gtCodOrigen)
);

CREATE TABLE MC_TAuxCargaContDifusa (
    CodEscenario INTEGER NOT NULL,
    codOrigen INTEGER NOT NULL,
    TipoContam INTEGER NOT NULL,
    carga FLOAT4,
    PRIMARY KEY (CodEscenario, codOrigen, TipoContam)
);

CREATE TABLE MC_Temperatura (
    gtCodOrigen INTEGER NOT NULL,
    tempBase FLOAT4,
    CoefIntercCalor FLOAT4,
    numeroCurva INTEGER,
    EpiHipolimnion BOOLEAN NOT NULL,
    CodEscenario INTEGER NOT NULL,
    HSW FLOAT4,
    HumRel FLOAT4,
    KeLum FLOAT4,
    Nub FLOAT4,
    Taire FLOAT4,
    VelViento FLOAT4,
    ncHSW INTEGER,
    ncHumRel INTEGER,
    ncNub INTEGER,
    ncTaire INTEGER,
    ncVelViento INTEGER,
    PRIMARY KEY (CodEscenario, gtCodOrigen, EpiHipolimnion)
);

CREATE TABLE MCDatosGeneralesContaminantes (
    CodEscenario INTEGER NOT NULL,
    IdCont INTEGER NOT NULL,
    NombreContaminante TEXT,
    ValorTectaContaminante FLOAT4,
    PRIMARY KEY (CodEscenario, IdCont)
);

CREATE TABLE AcuifAEPozos (
    CodEscenario INTEGER,
    CodAcu INTEGER,
    CODAcElem INTEGER,
    x FLOAT4,
    y FLOAT4,
    valor FLOAT4
);

CREATE TABLE MC_CondInicial (
    CodEscenario INTEGER NOT NULL,
    codOrigen INTEGER NOT NULL,
    TipoContam INTEGER NOT NULL,
    carga1 FLOAT4,
    cargaHipo FLOAT4,
    PRIMARY KEY (CodEscenario, codOrigen, TipoContam)
);

CREATE TABLE AcuifMatrizdePaso (
    CodElemento INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    CODAcElem INTEGER NOT NULL,
    IndiceAutoValor INTEGER NOT NULL,
    Valor FLOAT4,
    Indice2 INTEGER NOT NULL,
    PRIMARY KEY (CodEscenario, CodElemento, CODAcElem, IndiceAutoValor, Indice2)
);

CREATE TABLE TAuxAccElem (
    CodEscenario INTEGER NOT NULL,
    CodAcu INTEGER NOT NULL,
    CODAcElem INTEGER NOT NULL,
    NOMBRE TEXT,
    TipoAE INTEGER,
    XG FLOAT4,
    YG FLOAT4,
    Lx FLOAT4,
    Ly FLOAT4,
    PRIMARY KEY (CodEscenario, CodAcu, CODAcElem)
);

CREATE TABLE MC_TAuxArchivos (
    CodDato INTEGER NOT NULL,
    Columna INTEGER,
    Titulo TEXT,
    TipoDato INTEGER NOT NULL,
    CodEscenario INTEGER NOT NULL,
    PRIMARY KEY (CodEscenario, CodDato, TipoDato)
);

CREATE TABLE MC_alarmas (
    CodEscenario INTEGER NOT NULL,
    CodOrigen INTEGER NOT NULL,
    codElemMide INTEGER NOT NULL,
    nombre TEXT,
    tipo INTEGER,
    PRIMARY KEY (CodEscenario, codElemMide, CodOrigen)
);

CREATE TABLE MC_TAuxUmbralAlarma (
    CodEscenario INTEGER NOT NULL,
    CodOrigen INTEGER NOT NULL,
    TipoContam INTEGER NOT NULL,
    umbral FLOAT4,
    PRIMARY KEY (CodEscenario, CodOrigen, TipoContam)
);

CREATE TABLE ArchivosSimulacion (
    CodEscenario INTEGER NOT NULL,
    ArchFis TEXT,
    ArchEco TEXT,
    ArchEva TEXT,
    ArchCost TEXT,
    ArchAnu TEXT,
    ArchRes TEXT,
    ArchIGR TEXT,
    ArchBal TEXT,
    ArchObj TEXT,
    MesInicial INTEGER,
    IndEco INTEGER,
    IndResul INTEGER,
    IndGraf INTEGER,
    IndBal INTEGER,
    IndObj INTEGER,
    RKArchSimrisk TEXT DEFAULT 'simrisk.fis',
    RKArchGenesis TEXT DEFAULT 'genesis.gen',
    RKArchBDApo TEXT,
    RKArchBDVol TEXT,
    RKArchBDAcu TEXT,
    RKMesInicioSimulacion INTEGER,
    RKAnioInicioSimulacion INTEGER,
    RKMesesSimulacion INTEGER,
    RKNumeroSimulaciones INTEGER,
    RKProbExcedenciaPunteo DOUBLE,
    PRIMARY KEY (CodEscenario)
);

CREATE TABLE MC_ArchivosSimulacion (
    CodEscenario INTEGER NOT NULL,
    ArchFCal TEXT,
    ArchCoef TEXT,
    ArchCondParc TEXT,
    ArchEmbParc TEXT,
    ArchResultCsv TEXT,
    IndCondCalibr BOOLEAN,
    ArchCondCalibr TEXT,
    IndEmbCalibr BOOLEAN,
    ArchEmbCalibr TEXT,
    ArchErr TEXT,
    PRIMARY KEY (CodEscenario)
);

CREATE TABLE Escenario (
    CodEscenario INTEGER PRIMARY KEY AUTOINCREMENT,
    NomModelo TEXT,
    NomEscenario TEXT,
    TipoModelo INTEGER,
    CodNudoFinal INTEGER,
    ArchTopo TEXT,
    PathEscenario TEXT,
    ArchAport TEXT,
    ArchResul TEXT,
    Agnio1 INTEGER,
    NumAgnios INTEGER,
    SimulaGescal BOOLEAN,
    DatosAportacionesGesCal INTEGER,
    DatosAportacionesSimGes INTEGER,
    SimulaSimRisk BOOLEAN,
    DatosAportacionesOptiGes INTEGER,
    OTNumOpti INTEGER,
    OTTamOpti INTEGER,
    OTPerDatosInt INTEGER,
    OTKConducciones DOUBLE,
    OTKDemandas DOUBLE,
    OTKByPass DOUBLE,
    SimulaOptiges BOOLEAN,
    TopologiaDB INTEGER,
    ImagenFondo TEXT,
    SimulaEvalHid BOOLEAN,
    EHDFechaIni DATETIME,
    EHDFechaFin DATETIME,
    EHDPasoTiempo INTEGER,
    EHDAcumula INTEGER
);

CREATE TABLE Version (
    BaseDatos DOUBLE,
    Simges DOUBLE,
    Gescal DOUBLE,
    Idioma TEXT
);

CREATE TABLE TAuxInfoAnex (
    CodEscenario INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    Archivo TEXT,
    PRIMARY KEY (CodEscenario, CodElemento)
);

CREATE TABLE RK_Estadisticas (
    CodEscenario INTEGER,
    CodElemento INTEGER,
    TipoDato INTEGER,
    Valor FLOAT4
);

CREATE TABLE RK_Isop (
    CodEscenario INTEGER NOT NULL,
    NGrupo INTEGER NOT NULL,
    CoefRestr FLOAT4,
    PRIMARY KEY (CodEscenario, NGrupo)
);

CREATE TABLE MCTX_Concentraciones (
    CodEscenario INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    IdCont INTEGER NOT NULL,
    Valor FLOAT4,
    PRIMARY KEY (CodEscenario, CodElemento, IdCont)
);

CREATE TABLE MCTX_DatosGenerales (
    CodEscenario INTEGER NOT NULL,
    IdCont INTEGER NOT NULL,
    NombreContaminante TEXT,
    Valor FLOAT4,
    PRIMARY KEY (CodEscenario, IdCont)
);

CREATE TABLE MCTX_SolidosSusp (
    CodEscenario INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    TxVlcSedim FLOAT4,
    TxVlcResusp FLOAT4,
    TxVlcCompac FLOAT4,
    TxPorosSedim FLOAT4,
    TXDensSedim FLOAT4,
    TxAltSedim FLOAT4,
    PRIMARY KEY (CodEscenario, CodElemento)
);

CREATE TABLE MCTX_Toxicos (
    CodEscenario INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    IdCont INTEGER NOT NULL,
    CttDegrColAgua FLOAT4,
    CttDegrSedimento FLOAT4,
    VlcVolatilizacion FLOAT4,
    VlcDifusion FLOAT4,
    ConcInicSedimento FLOAT4,
    PRIMARY KEY (CodEscenario, CodElemento, IdCont)
);

CREATE TABLE GIS_Elementos (
    CodEscenario INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    X DOUBLE,
    Y DOUBLE,
    NombrePosX DOUBLE,
    NombrePosY DOUBLE,
    Color INTEGER,
    TextoGiro FLOAT4,
    NombreTamanyo FLOAT4,
    Tamanyo INTEGER,
    VerNombre BOOLEAN,
    ColorLinea INTEGER,
    ConecSec1 INTEGER,
    ConecSec2 INTEGER,
    NomTamRelativo BOOLEAN,
    EtiquetaMovida BOOLEAN DEFAULT 0,
    PRIMARY KEY (CodEscenario, CodElemento)
);

CREATE TABLE GIS_Puntos (
    CodEscenario INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    X DOUBLE,
    Y DOUBLE,
    Orden INTEGER NOT NULL,
    Trazado INTEGER NOT NULL,
    PRIMARY KEY (CodEscenario, CodElemento, Trazado, Orden)
);

CREATE TABLE GISCoordenadas (
    CodEscenario INTEGER NOT NULL,
    SumaX DOUBLE,
    SumaY DOUBLE,
    multX DOUBLE,
    multY DOUBLE,
    PRIMARY KEY (CodEscenario)
);

CREATE TABLE GistoSimGes (
    CodEscenario INTEGER NOT NULL,
    IdGis TEXT NOT NULL,
    IdCapa INTEGER NOT NULL,
    CodElem INTEGER,
    CodTipoElem INTEGER,
    Area DOUBLE,
    Etiqueta TEXT,
    PRIMARY KEY (CodEscenario, IdCapa, IdGis)
);

CREATE TABLE GisCapas (
    Id INTEGER PRIMARY KEY AUTOINCREMENT,
    CodEscenario INTEGER,
    Capa TEXT,
    Shapefile TEXT,
    Grupo TEXT,
    Orden INTEGER,
    CodArea TEXT,
    CodTipoMasa INTEGER,
    CampoID TEXT,
    CampoEtiqueta TEXT
);

CREATE TABLE TAuxFuncionesCapa (
    CodFuncion INTEGER NOT NULL,
    Funcion TEXT,
    PRIMARY KEY (CodFuncion)
);

-- Traducciones de textos de la base de datos (Data.CambioIdioma): cada fila cambia Tabla.CampCamb
-- en la fila cuyo CampRef vale ValorRef, con el texto de la columna del idioma (es, en, tr).
CREATE TABLE TraduccionIdiomas (
    Tabla TEXT NOT NULL,
    CampCamb TEXT NOT NULL,
    CampRef TEXT NOT NULL,
    ValorRef TEXT NOT NULL,
    es TEXT,
    en TEXT,
    tr TEXT,
    PRIMARY KEY (Tabla, CampCamb, ValorRef)
);

-- ---------------------------------------------------------------- filas de referencia

-- Una sola fila. BaseDatos 6.4: al menos 6.0 (escritura de EvalHid), y por encima de 6.3, que es
-- lo que exTopo toma por base de datos con la topología en tablas (los escenarios nuevos se crean
-- con TopologiaDB = 1). Simges 3.05 es la primera versión de la lista de NuevoProyecto.
INSERT INTO Version (BaseDatos, Simges, Gescal, Idioma) VALUES (6.4, 3.05, 2.0, 'es');

-- Modelos que lee DraveZa: 2 (OPTIGES), 9 (EvalHid) y 14 (OptiDia, que DraveZa pone al día paso
-- a paso desde la versión 0).
INSERT INTO Modelos (CodModelo, NombreCorto, NombreLargo, Version) VALUES (2, 'OPTIGES', 'Optimización de la gestión de sistemas de recursos hídricos', 3.0);
INSERT INTO Modelos (CodModelo, NombreCorto, NombreLargo, Version) VALUES (9, 'EvalHid', 'Evaluación de recursos hídricos', 1.0);
INSERT INTO Modelos (CodModelo, NombreCorto, NombreLargo, Version) VALUES (14, 'OptiDia', 'Programa para la optimización de modelos en escala libre', 0.0);

-- Tipos de elemento (CodTipoElem de TAuxEscElem)
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (10, 'Nudo');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (11, 'Azud');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (12, 'Embalse');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (20, 'Aportación intermedia');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (21, 'Aportación a embalse');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (22, 'Tasa de evaporación de embalse');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (25, 'Subcuenca');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (30, 'Demanda consuntiva');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (40, 'Toma de demanda');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (50, 'Conducción tipo 1');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (51, 'Conducción tipo 2');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (52, 'Conducción tipo 3');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (53, 'Conducción tipo 4');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (54, 'Conducción tipo 5');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (60, 'Bombeo adicional');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (70, 'Recarga artificial');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (80, 'Central hidroeléctrica');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (90, 'Retorno');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (100, 'Indicador de alarma');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (110, 'Acuífero depósito');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (111, 'Acuífero manantial');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (112, 'Acuífero unicelular');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (113, 'Acuífero pluricelular');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (114, 'Acuífero de tres niveles');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (115, 'Acuífero rectangular homogéneo con un río');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (116, 'Acuífero rectangular con dos ríos');
INSERT INTO TAuxElemTipo (CodElem, Nombre) VALUES (117, 'Acuífero por autovalores');

-- Tipos de dato (TipoDato de TAuxMensualMedio, TAuxMensualHistor, TAuxArchivos y RK_Estadisticas)
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (101, 'Volumen máximo');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (102, 'Volumen objetivo');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (103, 'Volumen mínimo');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (121, 'Tasa de evaporación');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (201, 'Volumen de embalse');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (202, 'Aportación');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (208, 'Caudal máximo');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (209, 'Caudal mínimo');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (210, 'Punta mensual de la toma');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (211, 'Caudal objetivo');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (212, 'Caudal aforado');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (213, 'Recarga');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (214, 'Demanda total mensual');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (215, 'Alfa de evaporación');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (220, 'Coste del tramo');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (620, 'Precipitación');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (621, 'Evapotranspiración potencial');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (622, 'Temperatura');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (701, 'Riesgo del embalse');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (702, 'Probabilidad del embalse');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (703, 'Riesgo de la demanda');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (704, 'Probabilidad de la demanda');
-- 1000 + IdCont: calidad (GESCAL escribe este texto como título de cada bloque de concentraciones)
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (1001, 'Temperatura');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (1002, 'Oxígeno disuelto');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (1003, 'Materia orgánica');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (1004, 'Nitrógeno orgánico');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (1005, 'Amonio');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (1006, 'Nitratos');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (1007, 'Fitoplancton');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (1008, 'Fósforo orgánico');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (1009, 'Fosfatos');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (1010, 'Contaminante arbitrario 1');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (1011, 'Contaminante arbitrario 2');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (1012, 'Contaminante arbitrario 3');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (1013, 'Contaminante arbitrario 4');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (1014, 'Contaminante arbitrario 5');
-- 2000 + IdCont: tóxicos
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (2001, 'Sólidos suspendidos');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (2002, 'Tóxico 2');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (2003, 'Tóxico 3');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (2004, 'Tóxico 4');
INSERT INTO TAuxTipoDato (CodTipoDato, TipoDato) VALUES (2005, 'Tóxico 5');

-- Funciones de las capas del visor SIG (GisCapas.CodTipoMasa); la 4 son las subcuencas.
INSERT INTO TAuxFuncionesCapa (CodFuncion, Funcion) VALUES (0, 'General');
INSERT INTO TAuxFuncionesCapa (CodFuncion, Funcion) VALUES (4, 'Subcuencas');

-- ---------------------------------------------------------------- escenario 0
-- Contaminantes de calidad que copia MCDatosGeneralesContaminantes.NuevoEscenario(esc, 0).
INSERT INTO MCDatosGeneralesContaminantes (CodEscenario, IdCont, NombreContaminante, ValorTectaContaminante) VALUES (0, 1, 'Temperatura', 0);
INSERT INTO MCDatosGeneralesContaminantes (CodEscenario, IdCont, NombreContaminante, ValorTectaContaminante) VALUES (0, 2, 'Oxígeno disuelto', 0);
INSERT INTO MCDatosGeneralesContaminantes (CodEscenario, IdCont, NombreContaminante, ValorTectaContaminante) VALUES (0, 3, 'Materia orgánica', 0);
INSERT INTO MCDatosGeneralesContaminantes (CodEscenario, IdCont, NombreContaminante, ValorTectaContaminante) VALUES (0, 4, 'Nitrógeno orgánico', 0);
INSERT INTO MCDatosGeneralesContaminantes (CodEscenario, IdCont, NombreContaminante, ValorTectaContaminante) VALUES (0, 5, 'Amonio', 0);
INSERT INTO MCDatosGeneralesContaminantes (CodEscenario, IdCont, NombreContaminante, ValorTectaContaminante) VALUES (0, 6, 'Nitratos', 0);
INSERT INTO MCDatosGeneralesContaminantes (CodEscenario, IdCont, NombreContaminante, ValorTectaContaminante) VALUES (0, 7, 'Fitoplancton', 0);
INSERT INTO MCDatosGeneralesContaminantes (CodEscenario, IdCont, NombreContaminante, ValorTectaContaminante) VALUES (0, 8, 'Fósforo orgánico', 0);
INSERT INTO MCDatosGeneralesContaminantes (CodEscenario, IdCont, NombreContaminante, ValorTectaContaminante) VALUES (0, 9, 'Fosfatos', 0);

-- ---------------------------------------------------------------- traducciones
INSERT INTO TraduccionIdiomas (Tabla, CampCamb, CampRef, ValorRef, es, en, tr)
SELECT 'TAuxElemTipo', 'Nombre', 'CodElem', CAST(CodElem AS TEXT), Nombre, Nombre, Nombre FROM TAuxElemTipo;
UPDATE TraduccionIdiomas SET en = 'Node', tr = 'Node' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '10';
UPDATE TraduccionIdiomas SET en = 'Weir', tr = 'Weir' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '11';
UPDATE TraduccionIdiomas SET en = 'Reservoir', tr = 'Reservoir' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '12';
UPDATE TraduccionIdiomas SET en = 'Intermediate inflow', tr = 'Intermediate inflow' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '20';
UPDATE TraduccionIdiomas SET en = 'Reservoir inflow', tr = 'Reservoir inflow' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '21';
UPDATE TraduccionIdiomas SET en = 'Reservoir evaporation rate', tr = 'Reservoir evaporation rate' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '22';
UPDATE TraduccionIdiomas SET en = 'Sub-basin', tr = 'Sub-basin' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '25';
UPDATE TraduccionIdiomas SET en = 'Consumptive demand', tr = 'Consumptive demand' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '30';
UPDATE TraduccionIdiomas SET en = 'Demand intake', tr = 'Demand intake' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '40';
UPDATE TraduccionIdiomas SET en = 'Conduit type 1', tr = 'Conduit type 1' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '50';
UPDATE TraduccionIdiomas SET en = 'Conduit type 2', tr = 'Conduit type 2' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '51';
UPDATE TraduccionIdiomas SET en = 'Conduit type 3', tr = 'Conduit type 3' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '52';
UPDATE TraduccionIdiomas SET en = 'Conduit type 4', tr = 'Conduit type 4' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '53';
UPDATE TraduccionIdiomas SET en = 'Conduit type 5', tr = 'Conduit type 5' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '54';
UPDATE TraduccionIdiomas SET en = 'Additional pumping', tr = 'Additional pumping' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '60';
UPDATE TraduccionIdiomas SET en = 'Artificial recharge', tr = 'Artificial recharge' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '70';
UPDATE TraduccionIdiomas SET en = 'Hydroelectric plant', tr = 'Hydroelectric plant' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '80';
UPDATE TraduccionIdiomas SET en = 'Return', tr = 'Return' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '90';
UPDATE TraduccionIdiomas SET en = 'Alarm indicator', tr = 'Alarm indicator' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '100';
UPDATE TraduccionIdiomas SET en = 'Tank aquifer', tr = 'Tank aquifer' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '110';
UPDATE TraduccionIdiomas SET en = 'Spring aquifer', tr = 'Spring aquifer' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '111';
UPDATE TraduccionIdiomas SET en = 'Single-cell aquifer', tr = 'Single-cell aquifer' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '112';
UPDATE TraduccionIdiomas SET en = 'Multi-cell aquifer', tr = 'Multi-cell aquifer' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '113';
UPDATE TraduccionIdiomas SET en = 'Three-level aquifer', tr = 'Three-level aquifer' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '114';
UPDATE TraduccionIdiomas SET en = 'Homogeneous rectangular aquifer with one river', tr = 'Homogeneous rectangular aquifer with one river' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '115';
UPDATE TraduccionIdiomas SET en = 'Rectangular aquifer with two rivers', tr = 'Rectangular aquifer with two rivers' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '116';
UPDATE TraduccionIdiomas SET en = 'Eigenvalue aquifer', tr = 'Eigenvalue aquifer' WHERE Tabla = 'TAuxElemTipo' AND ValorRef = '117';
