-- Tablas de EvalHid de la base de datos vacía de un proyecto (bdaqt.0), en SQL de SQLite: lo
-- ejecuta sqlite3 al compilar, después de bdaqt.sql.
-- Columnas con el nombre y el tipo de las DataTable de AqtEvalHidDataSet y del SQL de DraveZa
-- (EscrituraEvalHid, HerramientasEvalHid); las claves primarias son las de los FindBy…; los valores
-- por defecto, los de las tablas que crea HerramientasEvalHid al importar un proyecto de EvalHid.

-- Datos de cada subcuenca (elemento de tipo 25). TipoModeloNieve, AcuDest y AcuDestAE valen -1
-- cuando no hay modelo de nieve, acuífero de destino o acción elemental.
CREATE TABLE EHDCuenca (
    CodEscenario INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    TipoModeloCca SMALLINT DEFAULT 1,
    TipoModeloNieve SMALLINT,
    AcuDest INTEGER,
    AcuDestAE SMALLINT,
    Superficie REAL,
    FuenteDatosPre SMALLINT DEFAULT 3,
    FuenteDatosETP SMALLINT DEFAULT 3,
    FuenteDatosTem SMALLINT DEFAULT 3,
    AjustPre REAL DEFAULT 1.0,
    AjustETP REAL DEFAULT 1.0,
    AjustTem REAL DEFAULT 1.0,
    ResultParciales BOOLEAN DEFAULT 0,
    PRIMARY KEY (CodEscenario, CodElemento)
);

-- Modelos de EvalHid: los de precipitación-escorrentía (TipoModeloCca, 1 a 6) y los de nieve
-- (TipoModeloNieve, 21 y 22; EscrituraEvalHid escribe el 21 como modelo de nieve 1).
CREATE TABLE EHDModelos (
    CodModelo SMALLINT NOT NULL,
    Nombre VARCHAR(50),
    PRIMARY KEY (CodModelo)
);

-- Parámetros y variables de estado de cada subcuenca. Los códigos van por bloques de modelo:
-- parámetros 100·m + 1…, variables de estado 10·m + 1… (m = TipoModeloCca, o TipoModeloNieve - 14
-- para la nieve), como los lee CadValoresParam de EscrituraEvalHid.
CREATE TABLE EHDParametros (
    CodEscenario INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    codModelo SMALLINT,
    CodPar SMALLINT NOT NULL,
    Valor REAL,
    PRIMARY KEY (CodEscenario, CodElemento, CodPar)
);

CREATE TABLE EHDVarEstado (
    CodEscenario INTEGER NOT NULL,
    CodElemento INTEGER NOT NULL,
    codModelo SMALLINT,
    CodVar SMALLINT NOT NULL,
    Valor REAL,
    PRIMARY KEY (CodEscenario, CodElemento, CodVar)
);

-- Valor por defecto de cada parámetro (CodParVar > 100) y variable de estado (CodParVar < 100) de
-- cada modelo; el código es único entre todos los modelos, porque HerramientasEvalHid y las
-- subcuencas lo cruzan con CodPar y CodVar sin mirar el modelo.
-- esParVarCcaNve: 1 = del modelo de la cuenca (precipitación-escorrentía), 2 = del modelo de nieve.
CREATE TABLE EHDValores0 (
    CodParVar SMALLINT NOT NULL,
    CodModelo SMALLINT,
    esParVarCcaNve SMALLINT,
    Nombre VARCHAR(50),
    Unidades VARCHAR(50),
    Descripcion VARCHAR(255),
    Valor0 REAL,
    PRIMARY KEY (CodParVar)
);

-- Archivos de EvalHid de cada escenario, por el orden de Apo_Archivos.inp (EscrituraEvalHid):
-- 1 configuración, 2 datos del modelo, 3 precipitación, 4 temperatura, 5 ETP, 6 resultados
-- parciales, 7 resultados acumulados, 8 aportaciones, 9 infiltraciones.
CREATE TABLE Archivos (
    CodEscenario INTEGER NOT NULL,
    CodArchivo INTEGER NOT NULL,
    Nombre VARCHAR(255),
    PRIMARY KEY (CodEscenario, CodArchivo)
);

-- Factores de cambio de unidades de cada escenario: CodPar 0 es el de superficie a volumen, los
-- demás son los de cada parámetro (EscrituraEvalHid.escribeArchConfig).
CREATE TABLE EHDUnidades (
    CodEscenario INTEGER NOT NULL,
    CodPar SMALLINT NOT NULL,
    Factor REAL DEFAULT 1.0,
    PRIMARY KEY (CodEscenario, CodPar)
);

-- ---------------------------------------------------------------- filas de referencia

INSERT INTO EHDModelos (CodModelo, Nombre) VALUES (1, 'Témez');
INSERT INTO EHDModelos (CodModelo, Nombre) VALUES (2, 'Sacramento');
INSERT INTO EHDModelos (CodModelo, Nombre) VALUES (3, 'HBV');
INSERT INTO EHDModelos (CodModelo, Nombre) VALUES (4, 'GR2M');
INSERT INTO EHDModelos (CodModelo, Nombre) VALUES (5, 'GR4J');
INSERT INTO EHDModelos (CodModelo, Nombre) VALUES (6, 'AWBM');
INSERT INTO EHDModelos (CodModelo, Nombre) VALUES (21, 'Nieve grado-día');
INSERT INTO EHDModelos (CodModelo, Nombre) VALUES (22, 'Nieve con balance de agua líquida');

-- Los nombres de cada modelo son los del bloque INFORMACION que escribe EscrituraEvalHid, y el
-- número de parámetros el de la lista de EHDUnidades de HerramientasEvalHid (el bloque 4 tiene 2
-- y el 5 tiene 4: GR2M y GR4J). Los valores son de partida, a calibrar.
INSERT INTO EHDValores0 (CodParVar, CodModelo, esParVarCcaNve, Nombre, Unidades, Descripcion, Valor0) VALUES
-- Témez
(101, 1, 1, 'Hmax', 'mm', 'Capacidad máxima de humedad del suelo', 150),
(102, 1, 1, 'C', '-', 'Coeficiente de inicio de excedente', 0.3),
(103, 1, 1, 'Imax', 'mm', 'Infiltración máxima', 100),
(104, 1, 1, 'alfa', '1/día', 'Coeficiente de descarga del acuífero', 0.05),
(11, 1, 1, 'Ho', 'mm', 'Humedad inicial del suelo', 0),
(12, 1, 1, 'Vi', 'hm³', 'Volumen inicial del acuífero', 0),
-- Sacramento
(201, 2, 1, 'uztwm', 'mm', 'Capacidad de agua de tensión de la zona superior', 50),
(202, 2, 1, 'uzfwm', 'mm', 'Capacidad de agua libre de la zona superior', 40),
(203, 2, 1, 'uzk', '1/día', 'Coeficiente de vaciado lateral de la zona superior', 0.3),
(204, 2, 1, 'pctim', '-', 'Fracción impermeable permanente', 0.01),
(205, 2, 1, 'adimp', '-', 'Fracción impermeable adicional', 0.1),
(206, 2, 1, 'riva', '-', 'Fracción de vegetación de ribera', 0),
(207, 2, 1, 'zperc', '-', 'Coeficiente de percolación máxima', 40),
(208, 2, 1, 'rexp', '-', 'Exponente de percolación', 2),
(209, 2, 1, 'lztwm', 'mm', 'Capacidad de agua de tensión de la zona inferior', 150),
(210, 2, 1, 'lzfsm', 'mm', 'Capacidad de agua libre suplementaria de la zona inferior', 50),
(211, 2, 1, 'lzfpm', 'mm', 'Capacidad de agua libre primaria de la zona inferior', 100),
(212, 2, 1, 'lzsk', '1/día', 'Coeficiente de vaciado del agua libre suplementaria', 0.05),
(213, 2, 1, 'lzpk', '1/día', 'Coeficiente de vaciado del agua libre primaria', 0.005),
(214, 2, 1, 'pfree', '-', 'Fracción de percolación que va al agua libre', 0.3),
(215, 2, 1, 'side', '-', 'Fracción del flujo base que no llega al cauce', 0),
(216, 2, 1, 'saved', '-', 'Fracción del agua libre inferior no transferible al agua de tensión', 0),
(217, 2, 1, 'dt', 'día', 'Paso de tiempo de cálculo', 1),
(21, 2, 1, 'uztwc', 'mm', 'Agua de tensión inicial de la zona superior', 0),
(22, 2, 1, 'uzfwc', 'mm', 'Agua libre inicial de la zona superior', 0),
(23, 2, 1, 'lztwc', 'mm', 'Agua de tensión inicial de la zona inferior', 0),
(24, 2, 1, 'lzfsc', 'mm', 'Agua libre suplementaria inicial de la zona inferior', 0),
(25, 2, 1, 'lzfpc', 'mm', 'Agua libre primaria inicial de la zona inferior', 0),
(26, 2, 1, 'adim', 'mm', 'Agua inicial del área impermeable adicional', 0),
-- HBV
(301, 3, 1, 'beta', '-', 'Exponente de la recarga del suelo', 2),
(302, 3, 1, 'FC', 'mm', 'Capacidad de campo', 200),
(303, 3, 1, 'PWP', 'mm', 'Punto de marchitez permanente', 100),
(304, 3, 1, 'Lmax', 'mm', 'Umbral del flujo rápido del depósito superior', 20),
(305, 3, 1, 'k0', '1/día', 'Coeficiente del flujo rápido', 0.2),
(306, 3, 1, 'k1', '1/día', 'Coeficiente del flujo del depósito superior', 0.1),
(307, 3, 1, 'k2', '1/día', 'Coeficiente del flujo del depósito inferior', 0.05),
(308, 3, 1, 'kperc', '1/día', 'Coeficiente de percolación', 0.05),
(31, 3, 1, 'Ho', 'mm', 'Humedad inicial del suelo', 0),
(32, 3, 1, 'S1', 'mm', 'Almacenamiento inicial del depósito superior', 0),
(33, 3, 1, 'S2', 'mm', 'Almacenamiento inicial del depósito inferior', 0),
-- GR2M
(401, 4, 1, 'X1', 'mm', 'Capacidad del depósito de producción', 380),
(402, 4, 1, 'X2', '-', 'Coeficiente de intercambio de agua', 0.9),
(41, 4, 1, 'S0', 'mm', 'Nivel inicial del depósito de producción', 0),
(42, 4, 1, 'R0', 'mm', 'Nivel inicial del depósito de tránsito', 0),
-- GR4J
(501, 5, 1, 'X1', 'mm', 'Capacidad del depósito de producción', 350),
(502, 5, 1, 'X2', 'mm', 'Coeficiente de intercambio de agua', 0),
(503, 5, 1, 'X3', 'mm', 'Capacidad del depósito de tránsito', 90),
(504, 5, 1, 'X4', 'día', 'Tiempo base del hidrograma unitario', 1.7),
(51, 5, 1, 'S0', 'mm', 'Nivel inicial del depósito de producción', 0),
(52, 5, 1, 'R0', 'mm', 'Nivel inicial del depósito de tránsito', 0),
-- AWBM
(601, 6, 1, 'Cave', 'mm', 'Capacidad media de los almacenamientos superficiales', 250),
(602, 6, 1, 'Bfi', '-', 'Índice de flujo base', 0.35),
(603, 6, 1, 'Kb', '-', 'Constante de recesión del flujo base', 0.95),
(604, 6, 1, 'A1', '-', 'Fracción del área del almacenamiento 1', 0.134),
(605, 6, 1, 'A2', '-', 'Fracción del área del almacenamiento 2', 0.433),
(606, 6, 1, 'A3', '-', 'Fracción del área del almacenamiento 3', 0.433),
(61, 6, 1, 'V1', 'mm', 'Volumen inicial del almacenamiento 1', 0),
(62, 6, 1, 'V2', 'mm', 'Volumen inicial del almacenamiento 2', 0),
(63, 6, 1, 'V3', 'mm', 'Volumen inicial del almacenamiento 3', 0),
(64, 6, 1, 'Vacu', 'mm', 'Volumen inicial del almacenamiento de flujo base', 0),
-- Nieve grado-día
(701, 21, 2, 'Tt', 'ºC', 'Temperatura umbral de fusión', 0),
(702, 21, 2, 'DD', 'mm/ºC/día', 'Factor grado-día de fusión', 3),
(71, 21, 2, 'No', 'mm', 'Equivalente en agua inicial de la nieve', 0),
-- Nieve con balance de agua líquida
(801, 22, 2, 'An', 'mm/ºC/día', 'Factor de fusión', 3),
(802, 22, 2, 'Bp', '-', 'Coeficiente de recongelación', 0.05),
(803, 22, 2, 'Ocr', '-', 'Contenido crítico de agua líquida en la nieve', 0.1),
(804, 22, 2, 'Tcp1', 'ºC', 'Temperatura por debajo de la cual toda la precipitación es nieve', -1),
(805, 22, 2, 'Tcp2', 'ºC', 'Temperatura por encima de la cual toda la precipitación es lluvia', 3),
(806, 22, 2, 'Tcr', 'ºC', 'Temperatura crítica de fusión', 0),
(81, 22, 2, 'Ho', 'mm', 'Equivalente en agua inicial de la nieve', 0),
(82, 22, 2, 'O', 'mm', 'Agua líquida inicial en la nieve', 0);

-- ---------------------------------------------------------------- escenario 0
-- Lo que copian PrimerEscenario, CrearDesdeEscenario y DameListaEHDArchivos a un escenario nuevo.
-- Archivos: uno por cada código que EscrituraEvalHid lee (del 1 al 9); el 7 lo escribe siempre
-- como EvalHid.info. Nombres relativos a la carpeta del escenario.
INSERT INTO Archivos (CodEscenario, CodArchivo, Nombre) VALUES
(0, 1, 'Apo_Config.inp'),
(0, 2, 'Apo_Modelos.inp'),
(0, 3, 'Precipitacion.txt'),
(0, 4, 'Temperatura.txt'),
(0, 5, 'ETP.txt'),
(0, 6, 'ResParciales.txt'),
(0, 7, 'EvalHid.info'),
(0, 8, 'ResAportaciones.txt'),
(0, 9, 'ResInfiltraciones.txt');

-- Unidades: 0.001 de superficie a volumen (km² por mm = 0,001 hm³) y 1 (sin cambio) para cada
-- parámetro: la misma lista que HerramientasEvalHid pone al importar un proyecto de EvalHid.
INSERT INTO EHDUnidades (CodEscenario, CodPar, Factor) VALUES (0, 0, 0.001);
INSERT INTO EHDUnidades (CodEscenario, CodPar, Factor)
SELECT 0, CodParVar, 1 FROM EHDValores0 WHERE CodParVar > 100;
