' Moves hydrological model data between an EHD database and a project database (BDA) over Jet OLE
' DB connections. ImportaEvalHid13 imports an EHD project into a project scenario,
' ActualizaAportacionesEvalHidASimges writes EvalHid result series into the scenario's inflows,
' and CargarParametrosSimulacionEvalHid loads calibrated parameters and initial states back into
' the project. The import works on a .tmp copy of the EHD file: EditaEHD reshapes that copy with
' table changes and code offsets, CopiaEHDaAQT and EditaBDAQT write it into the project through
' mCL, generaCoordenadas lays out the new elements, and CopiaArchivos copies the data files.
' MiConexion points at the last file AbrirBDA opened and mCL at the project; these, MiEscenario
' and the path fields are shared across methods and set again by each entry point. The result
' transfer needs DatosGenerales to run before TransfiereDatos, because TransfiereDatos reads the
' paths and the mode that DatosGenerales sets.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text

''' <summary>
''' Each public entry point sets the fields it reads (project path, scenario, mCL) before using
''' them, so one call's settings do not carry into the next.
''' </summary>
Public Class HerramientasEvalHid
    Implements IDisposable

#Region "Variables locales"
    ''' <summary>
    ''' Reader bound to the project database and scenario. IniciaDatos, DatosGenerales and
    ''' CargarParametrosSimulacionEvalHid each replace it, and every project-side read and write
    ''' goes through it.
    ''' </summary>
    Private mCL As ClaseLectura
    ''' <summary>
    ''' Project database version from the Version table; only the integer part is kept, after
    ''' IniciaDatos has checked the full value against 5.83.
    ''' </summary>
    Private mNVERSIBD As Integer
    ''' <summary>
    ''' Scenario code shared across steps. EditaEHD sets it before writing EHDUnidades rows with it,
    ''' and the transfer functions filter project rows by it.
    ''' </summary>
    Private MiEscenario As Integer
    ''' <summary>
    ''' Connection to the EHD side (the .tmp copy during import). AbrirBDA replaces it on each call
    ''' and LeerTablaEHD reads through it.
    ''' </summary>
    Private MiConexion As OleDbConnection
    Private miCommand As New OleDbCommand
    ''' <summary>
    ''' Version of model 9, read by IniciaDatos from the Modelos table.
    ''' </summary>
    Private mnVersiEVH As Integer
    ''' <summary>
    ''' Scenario working folder built by IniciaDatos; it always ends with a backslash.
    ''' </summary>
    Private msPathEsc As String


#End Region
#Region "Importación máster de datos de EHD: función pública"
    ''' <summary>
    ''' Runs the whole import on a .tmp copy, so the source EHD file itself is not edited. The steps
    ''' must run in this order: each one reads tables or codes that the previous one created or
    ''' shifted. Any step returning False stops the chain with False and leaves the .tmp file on
    ''' disk. An exception anywhere is shown in a message box and also yields False.
    ''' </summary>
    Public Function ImportaEvalHid13(ByVal ArchivoEHD As String, ByVal ArchivoBDA As String, ByVal aiEscenario As Integer) As Boolean
        'EDITA EL EHD PARA CASAR CON AQUATOOL 6 (copiarlo a .tmp)
        Try
            File.Copy(ArchivoEHD, ArchivoEHD + ".tmp", True)
            ' This value is taken before EditaEHD because it is the shift added to every imported
            ' code. Example: with a project maximum of 40 it is 41, and EHD cuenca 3 becomes 44,
            ' clear of existing codes. It is also passed to generaCoordenadas as the lowest code
            ' to place.
            Dim CodElemMax = CodElementoMax(ArchivoBDA, aiEscenario)
            If Not EditaEHD(ArchivoEHD + ".tmp", aiEscenario, CodElemMax) Then Return False
            'CONVIERTE LOS DATOS DEL EHD AL FORMATO DEL AQT
            If Not CopiaEHDaAQT(ArchivoEHD + ".tmp", ArchivoBDA, aiEscenario) Then Return False
            'CREA LOS DATOS COMUNES DEL ESCENARIO
            If Not EditaBDAQT(ArchivoEHD + ".tmp", ArchivoBDA, aiEscenario) Then Return False
            'GENERA COORDENADAS AUTOMATICAS
            If Not generaCoordenadas(ArchivoEHD + ".tmp", ArchivoBDA, aiEscenario, CodElemMax) Then Return False
            'COPIA ARCHIVOS
            If Not CopiaArchivos(ArchivoEHD + ".tmp", ArchivoBDA, aiEscenario) Then Return False

            Try
                File.Delete(ArchivoEHD + ".tmp")
            Catch
                'A veces no puede borrarlo      
            End Try


        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Rewrites the .tmp database in place into the project's table layout. It creates the target
    ''' tables, shifts element codes so they cannot collide with the project's codes, appends
    ''' outlets and aquifers as elements, and fills the EHD tables. Statements run on a second
    ''' connection built from MiConexion's connection string. Any failure shows a message and
    ''' returns False, leaving the copy partly edited. Because it creates tables and adds columns,
    ''' running it twice on the same copy fails at the first CREATE.
    ''' </summary>
    Private Function EditaEHD(ByVal ArchivoEHD As String, ByVal aiEscenario As Integer, ByVal aiCodElem1 As Integer)
        ' PREPARA LOS DATOS PARA CONVERTIRLOS AL FORMATO DEL AQUATOOL
        MiEscenario = aiEscenario 'estamos sacando en nuevo escenario datos de uno hecho con el EHD
        If AbrirBDA(ArchivoEHD) Then
            Using cnMasterEditorQueryOLEDB As New OleDbConnection(MiConexion.ConnectionString)
                Dim cmd As New OleDbCommand
                cmd.Connection = cnMasterEditorQueryOLEDB
                Try
                    cnMasterEditorQueryOLEDB.Open()


                    ' Only serves as a check that the EHD holds elements; if the read fails, the
                    ' empty-project message is raised. The value is overwritten further down
                    ' before it is used.
                    cmd.CommandText = "SELECT MAX(Codelemento) FROM TAuxEscElem"
                    Dim CodElem1 As Integer
                    Try
                        CodElem1 = Val(cmd.ExecuteScalar())
                    Catch ex As Exception
                        Throw New Exception(My.Resources.resources.EVH_Err_proyEHD13vacio)
                    End Try

                    'Tabla escenario: nueva tabla
                    cmd.CommandText = "create table Escenario (CodEscenario long, constraint pk PRIMARY KEY (CodEscenario))"
                    ' Escenario and the EHD tables get the same layout as on the project side, so
                    ' CopiaEHDaAQT can copy them row by row. Their composite keys reject duplicate
                    ' scenario, element and code combinations.
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "alter table Escenario add column SimulaEvalHid bit, EHDFechaIni datetime, EHDFechaFin datetime, EHDAcumula long, EHDPasoTiempo long"
                    cmd.ExecuteNonQuery()

                    'TAuxEscElem: campo nuevo RefExterna
                    cmd.CommandText = "alter table TAuxEscElem add column RefExterna char(255)"
                    cmd.ExecuteNonQuery()

                    'EHDCuenca: nueva tabla
                    cmd.CommandText = "create table EHDCuenca (CodEscenario long , CodElemento long, TipoModeloCca short default 1, TipoModeloNieve short, AcuDest long, AcuDestAE short, Superficie real, FuenteDatosPre short default 3,FuenteDatosETP short default 3,FuenteDatosTem short default 3, AjustPre real default 1.0,AjustETP real default 1.0,AjustTem real default 1.0, ResultParciales bit default 0, constraint pk PRIMARY KEY (CodEscenario,CodElemento))"
                    ' The defaults (adjust factors 1.0, data sources 3, ResultParciales 0) fill
                    ' the columns that the later insert from APO_CUENCAS does not supply.
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "create table EHDVarEstado (CodEscenario long , CodElemento long, codModelo short, CodVar short, Valor real, constraint pk PRIMARY KEY (CodEscenario,CodElemento, CodVar))"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "create table EHDParametros (CodEscenario long , CodElemento long, codModelo short, CodPar short, Valor real, constraint pk PRIMARY KEY (CodEscenario,CodElemento, CodPar))"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "create table Archivos (CodEscenario long , CodArchivo long, Nombre varchar(255), constraint pk PRIMARY KEY (CodEscenario,CodArchivo))"
                    cmd.ExecuteNonQuery()
                    ' tabla EHDModelos
                    cmd.CommandText = "create table EHDModelos (CodModelo short , Nombre varchar(50), constraint pk PRIMARY KEY (CodModelo))"
                    cmd.ExecuteNonQuery()

                    ' tabla EHDUnidades
                    cmd.CommandText = "create table  EHDUnidades (CodEscenario long, CodPar short, Factor real default 1.0, constraint pk PRIMARY KEY (CodEscenario,CodPar))"
                    cmd.ExecuteNonQuery()

                    'ACCIONES SOBRE TAuxEscElem
                    cmd.CommandText = "Update TAuxEscElem set CodTipoElem =25 where CodTipoElem=200"
                    ' Type 200 rows become type 25. These are the rows later joined to APO_CUENCAS
                    ' by code, and the type that EditaBDAQT and generaCoordenadas treat as
                    ' cuencas.
                    cmd.ExecuteNonQuery()
                    ' There is no WHERE clause, so every element in the EHD copy moves to the
                    ' target scenario.
                    cmd.CommandText = "Update TAuxEscElem set CodEscenario=" & aiEscenario
                    cmd.ExecuteNonQuery()
                    'ELIMINA EL INDEX PRIMARIO
                    cmd.CommandText = "alter table TAuxEscElem drop CONSTRAINT PrimaryKey"
                    ' The key is dropped so that the shift below and the later appends of outlets
                    ' and aquifers are not checked for uniqueness by the table.
                    cmd.ExecuteNonQuery()
                    'SUMA UN NUMERO TODOS LOS ELEMENTOS PARA PODER LUEGO LLAMAR APORTACIONES AL CODIGO DE CUENCA (SI AporCca=-1) 
                    'CON EL NUDO BALBANCE, A LAS CUENCAS CON AportCca>0 Y CON NudoBalance +1
                    cmd.CommandText = "Update TAuxEscElem set CodElemento=(CodElemento+" & aiCodElem1.ToString & ")"
                    ' Example: with aiCodElem1 = 41, EHD element 3 becomes 44. APO_CUENCAS,
                    ' APO_VAR_ESTADO and APO_PARAMETROS receive the same shift below, so their
                    ' joins on the cuenca code still match.
                    cmd.ExecuteNonQuery()

                    'TABLA APO_PUNTOS_DESAGUE: CONVIERTE A TAUXESCELEM
                    cmd.CommandText = "SELECT MAX(CodElemento) FROM TAuxEscElem"
                    CodElem1 = Val(cmd.ExecuteScalar())
                    ' offsetDEs is the highest shifted element code, and adding it puts every
                    ' outlet above all shifted elements. Example: EHD maximum 10 with aiCodElem1
                    ' 41 gives 51, so outlet 2 becomes 53. The value is kept for
                    ' AsignaAportaciones and AsignaCoordenadas below.
                    Dim offsetDEs = CodElem1
                    cmd.CommandText = "update APO_PUNTOS_DESAGUE set Cod_puntos_desague=Cod_puntos_desague+" & CodElem1.ToString
                    cmd.ExecuteNonQuery()
                    'ACTUALIZA DESAGUES EN CUENCA
                    cmd.CommandText = "update APO_CUENCAS set COD_DESAGUE_SUP=(COD_DESAGUE_SUP+" & CodElem1.ToString & ") where COD_DESAGUE_SUP>0"
                    ' Only positive references are shifted; zero or negative COD_DESAGUE_SUP
                    ' values stay as they are, so they do not turn into real codes.
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "alter table APO_PUNTOS_DESAGUE add column CodTipoElem long"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "alter table APO_PUNTOS_DESAGUE add column CodEscenario long"
                    cmd.ExecuteNonQuery()
                    ' Outlets take element type 20 and the target scenario before they are
                    ' appended.
                    cmd.CommandText = "Update APO_PUNTOS_DESAGUE set CodTipoElem=20, CodEscenario=" & aiEscenario
                    cmd.ExecuteNonQuery()
                    ' Appends the outlets as elements, with COD_AQUATOOL becoming NudoDestino and
                    ' COD_GIS becoming RefExterna.
                    cmd.CommandText = "insert into TAuxEscElem (CodElemento,CodEscenario,CodTipoElem,NomElem,NudoDestino,RefExterna) select Cod_puntos_desague,CodEscenario,CodTipoElem,Nombre_puntos_desague,COD_AQUATOOL,COD_GIS from APO_PUNTOS_DESAGUE"
                    cmd.ExecuteNonQuery()
                    ' ACTUALIZA ACUIFEROS
                    cmd.CommandText = "SELECT MAX(CodElemento) FROM TAuxEscElem"
                    CodElem1 = Val(cmd.ExecuteScalar())
                    ' Taken after the outlets were appended, so aquifer codes land above both
                    ' cuencas and outlets. Continuing the example, if outlets reach 53, aquifer 1
                    ' becomes 54.
                    Dim offsetAcu = CodElem1
                    cmd.CommandText = "update APO_ACUIFEROS set Cod_acuifero=Cod_acuifero+" & CodElem1.ToString
                    cmd.ExecuteNonQuery()
                    'ACTUALIZA EL DESTINO AL ACUIFERO 
                    cmd.CommandText = "update APO_CUENCAS set COD_ACUIF_DESAGUE=(COD_ACUIF_DESAGUE+" & CodElem1.ToString & ") where COD_ACUIF_DESAGUE>0"
                    ' The same rule as for outlets: only positive aquifer references in cuencas
                    ' are shifted.
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "alter table APO_ACUIFEROS add column CodTipoElem long"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "alter table APO_ACUIFEROS add column CodEscenario long"
                    cmd.ExecuteNonQuery()
                    ' Aquifers take type 112. Later code treats any type of 110 or more (or above
                    ' 109) as an aquifer.
                    cmd.CommandText = "Update APO_ACUIFEROS set CodTipoElem=112, CodEscenario=" & aiEscenario
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "insert into TAuxEscElem (CodElemento,CodEscenario,CodTipoElem,NomElem,NudoDestino,RefExterna) select Cod_acuifero,CodEscenario,CodTipoElem,Nombre_acuifero,COD_AQUATOOL,COD_GIS from APO_ACUIFEROS"
                    cmd.ExecuteNonQuery()

                    'TABLA APO_CUENCAS
                    cmd.CommandText = "alter table APO_CUENCAS add column CodEscenario long"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "Update APO_CUENCAS set CodEscenario=" & aiEscenario
                    cmd.ExecuteNonQuery()
                    ' Dropped before the code shift, for the same reason as in TAuxEscElem.
                    cmd.CommandText = "alter table APO_CUENCAS drop CONSTRAINT PrimaryKey"
                    cmd.ExecuteNonQuery()
                    ' Uses the same shift as TAuxEscElem, so CODIGO_CUENCA keeps matching
                    ' CodElemento in the joins below.
                    cmd.CommandText = "Update APO_CUENCAS set CODIGO_CUENCA=(CODIGO_CUENCA+" & aiCodElem1.ToString & ")"
                    cmd.ExecuteNonQuery()
                    'saca el tipo modelo nieve
                    cmd.CommandText = "update APO_CUENCAS set TIPO_MODELO_NIEVE=(TIPO_MODELO_NIEVE+20) where TIPO_MODELO_NIEVE>0"
                    ' Snow model codes above 0 are raised by 20. CargarParametrosSimulacionEvalHid
                    ' compares against this stored value as the XML value plus 20. Example: snow
                    ' model 1 is stored as 21.
                    cmd.ExecuteNonQuery()


                    'Llena la tabla EHDCuenca
                    cmd.CommandText = "insert into EHDCuenca (CodEscenario,CodElemento,TipoModeloCca,TipoModeloNieve,AcuDest,Superficie,AjustPre,AjustETP,AjustTem,ResultParciales) select CodEscenario, CODIGO_CUENCA,TIPO_MODELO_CUENCA, TIPO_MODELO_NIEVE,COD_ACUIF_DESAGUE, SUPERFICIE_CUENCA,AJ_PRECIP,AJ_ETP,AJ_TEMP,RES_PARCIALES from APO_CUENCAS"
                    cmd.ExecuteNonQuery()
                    'MODIFICA LOS CAMPOS QUE HAN QUEDADO QUE NO PUEDAN SER 0
                    cmd.CommandText = "update EHDCuenca set TipoModeloNieve=-1 where TipoModeloNieve=0"
                    ' EHDCuenca stores -1 where the EHD had 0. The inserts below test
                    ' TipoModeloNieve > -1 to decide whether a cuenca has snow data.
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "update EHDCuenca set AcuDest=-1 where AcuDest=0"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "update EHDCuenca set AcuDestAE=-1 where AcuDestAE=0"
                    cmd.ExecuteNonQuery()
                    'SALVA EL CODIGO EXTERNO
                    cmd.CommandText = "Update TAuxEscElem inner join APO_CUENCAS on APO_CUENCAS.CODIGO_CUENCA=TAuxEscElem.CodElemento set RefExterna = APO_CUENCAS.COD_GIS"
                    ' The join runs on the already shifted codes, so each cuenca element receives
                    ' its GIS reference.
                    cmd.ExecuteNonQuery()

                    'define los destinos y origenes
                    cmd.CommandText = "UPDATE TAuxEscElem inner join APO_CUENCAS on TAuxEscElem.CodElemento=APO_CUENCAS.CODIGO_CUENCA SET TAuxEscElem.NudoDestino = APO_CUENCAS.COD_DESAGUE_SUP, TAuxEscElem.NudoOrigen = TAuxEscElem.CodElemento"
                    ' Each cuenca element starts at itself and drains to the shifted outlet code
                    ' taken from COD_DESAGUE_SUP.
                    cmd.ExecuteNonQuery()

                    Dim dtCuencas As New DataTable
                    Dim Adaptador As New OleDbDataAdapter("select * from APO_CUENCAS", cnMasterEditorQueryOLEDB)
                    ' Read after all shifts, so CODIGO_CUENCA here already holds the shifted
                    ' codes.
                    Adaptador.Fill(dtCuencas)

                    'SACA LOS ARCHIVOS PARA CADA CUENCA

                    cmd.CommandText = "create table TAuxArchivos (CodDato long, CodEscenario long , Columna long, Titulo varchar(255), TipoDato long)"
                    ' TAuxArchivos is created here so that CopiaEHDaAQT, which lists it among the
                    ' tables to copy, finds it in the .tmp database.
                    cmd.ExecuteNonQuery()

                    Dim Codelemento As Integer
                    For Each rwCuenca As DataRow In dtCuencas.Rows
                        Codelemento = rwCuenca("CODIGO_CUENCA")
                        cmd.CommandText = "insert into TauxArchivos (CodDato,CodEscenario,Columna,TipoDato) values (" & Codelemento & "," & aiEscenario & "," & rwCuenca("COL_PRECIP") & ",620)"
                        cmd.CommandText = "insert into TauxArchivos (CodDato,CodEscenario,Columna,TipoDato) values (" & Codelemento & "," & aiEscenario & "," & rwCuenca("COL_EVAPO") & ",621)"
                        cmd.CommandText = "insert into TauxArchivos (CodDato,CodEscenario,Columna,TipoDato) values (" & Codelemento & "," & aiEscenario & "," & rwCuenca("COL_TEMP") & ",622)"
                    Next

                    'VARIABLES ESTADO
                    'añade el campo escenario y prepara los modelos precipitacion (60) y nieve (70)
                    cmd.CommandText = "alter table APO_VAR_ESTADO add column CodEscenario long"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "Update APO_VAR_ESTADO set CodEscenario=" & aiEscenario
                    cmd.ExecuteNonQuery()

                    cmd.CommandText = "alter table APO_VAR_ESTADO drop CONSTRAINT PrimaryKey"
                    ' The key is dropped before codes are shifted, as in the other APO tables.
                    cmd.ExecuteNonQuery()

                    'SUMA UN NUMERO TODOS LOS ELEMENTOS PARA PODER LUEGO LLAMAR APORTACIONES AL CODIGO DE CUENCA (SI AporCca=-1) 
                    'CON EL NUDO BALBANCE, A LAS CUENCAS CON AportCca>0 Y CON NudoBalance +1
                    cmd.CommandText = "Update APO_VAR_ESTADO set CODIGO_CUENCA=(CODIGO_CUENCA+" & aiCodElem1.ToString & ")"
                    cmd.ExecuteNonQuery()
                    ' Rows with TIPO_MODELO above 0 are raised by 60. The two inserts below then
                    ' split on 70: codes below 70 go under the cuenca model, codes above 70 go
                    ' under the snow model and only for cuencas with snow.
                    cmd.CommandText = "update APO_VAR_ESTADO set CODIGO_VARIABLE_ESTADO=(CODIGO_VARIABLE_ESTADO+60) where TIPO_MODELO>0"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "insert into EHDVarEstado (CodEscenario,CodElemento,CodModelo,CodVar,Valor) SELECT APO_VAR_ESTADO.CodEscenario, APO_VAR_ESTADO.CODIGO_CUENCA, EHDCuenca.TipoModeloCca, APO_VAR_ESTADO.CODIGO_VARIABLE_ESTADO, APO_VAR_ESTADO.VALOR_VARIABLE_ESTADO FROM APO_VAR_ESTADO INNER JOIN EHDCuenca ON APO_VAR_ESTADO.CODIGO_CUENCA = EHDCuenca.CodElemento WHERE (((APO_VAR_ESTADO.CODIGO_VARIABLE_ESTADO)<70));"
                    ' The inner join on EHDCuenca keeps only variables of cuencas present there. A
                    ' code of exactly 70 matches neither insert.
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "insert into EHDVarEstado (CodEscenario,CodElemento,CodModelo,CodVar,Valor) SELECT APO_VAR_ESTADO.CodEscenario, APO_VAR_ESTADO.CODIGO_CUENCA, EHDCuenca.TipoModeloNieve, APO_VAR_ESTADO.CODIGO_VARIABLE_ESTADO, APO_VAR_ESTADO.VALOR_VARIABLE_ESTADO FROM APO_VAR_ESTADO INNER JOIN EHDCuenca ON APO_VAR_ESTADO.CODIGO_CUENCA = EHDCuenca.CodElemento WHERE (((EHDCuenca.TipoModeloNieve)>-1) AND ((APO_VAR_ESTADO.CODIGO_VARIABLE_ESTADO)>70));"
                    cmd.ExecuteNonQuery()

                    'PARAMETROS modelo precipitacion (60) y nieve (70)
                    'añade el campo escenario y prepara los modelos precipitacion (600) y nieve (700)
                    cmd.CommandText = "alter table APO_PARAMETROS add column CodEscenario long"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "Update APO_PARAMETROS set CodEscenario=" & aiEscenario
                    cmd.ExecuteNonQuery()

                    cmd.CommandText = "alter table APO_PARAMETROS drop CONSTRAINT PrimaryKey"
                    cmd.ExecuteNonQuery()

                    'SUMA UN NUMERO TODAS LAS CUENCAS  
                    cmd.CommandText = "Update APO_PARAMETROS set CODIGO_CUENCA=(CODIGO_CUENCA+" & aiCodElem1.ToString & ")"
                    cmd.ExecuteNonQuery()
                    ' Parameters with TIPO_MODELO above 0 are raised by 600. The inserts below
                    ' split at 700: codes 100 to 699 go to the cuenca model, 700 and above go to
                    ' snow, and codes of 99 or lower are not copied.
                    cmd.CommandText = "update APO_PARAMETROS set CODIGO_PARAMETRO=(CODIGO_PARAMETRO+600) where TIPO_MODELO>0"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "insert into EHDParametros (CodEscenario,CodElemento,CodModelo,CodPar,Valor) SELECT APO_PARAMETROS.CodEscenario, APO_PARAMETROS.CODIGO_CUENCA, EHDCuenca.TipoModeloCca, APO_PARAMETROS.CODIGO_PARAMETRO, APO_PARAMETROS.VALOR_PARAMETRO FROM APO_PARAMETROS INNER JOIN EHDCuenca ON APO_PARAMETROS.CODIGO_CUENCA = EHDCuenca.CodElemento WHERE (((APO_PARAMETROS.CODIGO_PARAMETRO)>99 And (APO_PARAMETROS.CODIGO_PARAMETRO)<700));"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "insert into EHDParametros (CodEscenario,CodElemento,CodModelo,CodPar,Valor) SELECT APO_PARAMETROS.CodEscenario, APO_PARAMETROS.CODIGO_CUENCA, EHDCuenca.TipoModeloNieve, APO_PARAMETROS.CODIGO_PARAMETRO, APO_PARAMETROS.VALOR_PARAMETRO FROM APO_PARAMETROS INNER JOIN EHDCuenca ON APO_PARAMETROS.CODIGO_CUENCA = EHDCuenca.CodElemento WHERE (((EHDCuenca.TipoModeloNieve)>-1) AND ((APO_PARAMETROS.CODIGO_PARAMETRO)>699));"
                    cmd.ExecuteNonQuery()

                    'COMPRUEBA QUE HAY TODOS LOS ARCHIVOS NECESARIOS
                    cmd.CommandText = "alter table APO_ARCHIVOS_SIMULACION add column CodEscenario long"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "update APO_ARCHIVOS_SIMULACION set CodEscenario =" & aiEscenario
                    cmd.ExecuteNonQuery()
                    ' Only file codes 1 to 9 go to Archivos. Code 0 stays in
                    ' APO_ARCHIVOS_SIMULACION and is read below as the base folder of the series
                    ' file.
                    cmd.CommandText = "insert into Archivos (CodEscenario,CodArchivo,Nombre) select CodEscenario, CodArchivo, RUTA from APO_ARCHIVOS_SIMULACION where CodArchivo>0 and CodArchivo<10"
                    cmd.ExecuteNonQuery()

                    'DATOS DE ESCENARIO
                    cmd.CommandText = "alter table APO_FECHA add column CodEscenario long"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "update APO_FECHA set CodEscenario =" & aiEscenario
                    cmd.ExecuteNonQuery()

                    ' ACUMULACION is raised by one before it is copied into EHDAcumula.
                    cmd.CommandText = "update APO_FECHA set ACUMULACION =(ACUMULACION+1)"
                    cmd.ExecuteNonQuery()

                    cmd.CommandText = "insert into Escenario (CodEscenario,EHDFechaIni,EHDFechaFin,EHDPasoTiempo,EHDAcumula) SELECT CodEscenario,FECHA_INI,FECHA_FIN,FORMATO_FECHA,ACUMULACION FROM APO_FECHA"
                    ' Writes one Escenario row per APO_FECHA row. Its dates and time step are
                    ' rewritten below from the series file.
                    cmd.ExecuteNonQuery()

                    'LEE EL PERIODO DE SIMULACION
                    cmd.CommandText = "SELECT FECHA_INI FROM APO_FECHA"
                    ' FECHA_INI and FECHA_FIN are read as numbers. IniSim is the index of the
                    ' first data line after <SERIES>, and FinSim is a number of days added to the
                    ' start date. A failed read leaves either value at 0.
                    Dim IniSim As Integer
                    Try
                        IniSim = Val(cmd.ExecuteScalar())
                    Catch ex As Exception
                        IniSim = 0
                    End Try
                    cmd.CommandText = "SELECT FECHA_FIN FROM APO_FECHA"
                    Dim FinSim As Integer
                    Try
                        FinSim = Val(cmd.ExecuteScalar())
                    Catch ex As Exception
                        FinSim = 0
                    End Try

                    Dim FechaIniSim As Date
                    Dim FechaFinSim As Date
                    Dim FinPaso As Integer
                    Dim IniPaso As Integer
                    Try
                        Dim dtArchivosSim = LeerTablaEHD("select * from APO_ARCHIVOS_SIMULACION")
                        Dim fcDoble As StreamReader
                        ' The series file is the RUTA of code 3 under the folder given by code 0.
                        ' Any failure to open or parse it is swallowed, which leaves FechaIniSim
                        ' at its default date.
                        fcDoble = File.OpenText(Path.Combine(dtArchivosSim.Select("CodArchivo=0")(0)("RUTA").ToString, dtArchivosSim.Select("CodArchivo=3")(0)("RUTA").ToString))
                        Dim Salir As Boolean = False
                        Dim linea As String
                        Dim conta As Integer = 0
                        Dim ArrayLinea() As String = {}
                        While Not Salir
                            Try
                                ' ReadLine returns Nothing at end of file, so Trim throws and the
                                ' inner Catch ends the loop. A file without <SERIES> ends this way
                                ' too.
                                linea = fcDoble.ReadLine().Trim(" "c).Trim(vbTab)
                                Select Case linea
                                    Case "<NUMEROSERIES>"
                                        ' The lines after <NUMEROSERIES> and <CONFIGTABLA> hold
                                        ' numbers. Their difference is the count of leading date
                                        ' columns, used below and saved as EHDPasoTiempo.
                                        IniPaso = Val(fcDoble.ReadLine().Trim(" "c).Trim(vbTab))
                                    Case "<CONFIGTABLA>"
                                        FinPaso = Val(fcDoble.ReadLine().Trim(" "c).Trim(vbTab))
                                    Case "<SERIES>"
                                        linea = fcDoble.ReadLine().Trim(" "c).Trim(vbTab)
                                        ' Skips ahead so that linea becomes the data line with
                                        ' index IniSim. Example: IniSim 0 parses the first line
                                        ' after <SERIES>, while IniSim 2 reads two more lines and
                                        ' parses the third.
                                        While conta < IniSim
                                            linea = fcDoble.ReadLine().Trim(" "c).Trim(vbTab)
                                            conta += 1
                                        End While
                                        If conta = IniSim Then
                                            ArrayLinea = linea.Split(vbTab)
                                            ' Falls back to splitting on spaces when splitting on
                                            ' tabs gives fewer fields than FinPaso.
                                            If ArrayLinea.Length < FinPaso Then ArrayLinea = linea.Split(" "c)
                                            ' Date columns run day, month, year. Example: with 3
                                            ' columns, "15 6 1990" gives 15 June 1990; with 2, "6
                                            ' 1990" gives 1 June 1990; with 1, "1990" gives 1
                                            ' January 1990.
                                            Select Case FinPaso - IniPaso
                                                Case 3
                                                    FechaIniSim = New Date(ArrayLinea(2), ArrayLinea(1), ArrayLinea(0))
                                                Case 2
                                                    FechaIniSim = New Date(ArrayLinea(1), ArrayLinea(0), 1)
                                                Case 1
                                                    FechaIniSim = New Date(ArrayLinea(0), 1, 1)
                                            End Select
                                            Salir = True
                                        End If
                                        conta += 1
                                End Select
                            Catch ex As Exception
                                Salir = True
                            End Try
                        End While
                        fcDoble.Close()
                    Catch ex As Exception
                    End Try
                    ' The end date is the start date plus FinSim days, or plus one day when FinSim
                    ' is 0. Example: a start of 1 October 1990 with FinSim 365 ends on 1 October
                    ' 1991.
                    If FinSim = 0 Then FechaFinSim = FechaIniSim.AddDays(FinSim + 1) Else FechaFinSim = FechaIniSim.AddDays(FinSim)

                    ' Dates are written as quoted strings in the current culture's short date
                    ' format.
                    cmd.CommandText = "update Escenario set EHDFechaIni= """ & FechaIniSim.ToShortDateString & """ where CodEscenario =" & aiEscenario
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "update Escenario set EHDFechaFin= """ & FechaFinSim.ToShortDateString & """ where CodEscenario =" & aiEscenario
                    cmd.ExecuteNonQuery()
                    ' The time step is stored as the number of date columns (1, 2 or 3) found
                    ' above.
                    cmd.CommandText = "update Escenario set EHDPasoTiempo= " & FinPaso - IniPaso & " where CodEscenario =" & aiEscenario
                    cmd.ExecuteNonQuery()


                    cmd.CommandText = "update GISCapas set CampoID = CodID"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "update GISCapas set CodTipoMasa = CodTipo"
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "update GISCapas set CampoEtiqueta = CodNom"
                    cmd.ExecuteNonQuery()

                    'COMPLETA EHDUNIDADES
                    Dim lstParam() As Integer = {101, 102, 103, 104, 201, 202, 203, 204, 205, 206, 207, 208, 209, 210, 211, 212, 213, 214, 215, 216, 217, 301, 302, 303, 304, 305, 306, 307, 308, 401, 402, 501, 502, 503, 504, 601, 602, 603, 604, 605, 606, 701, 702, 801, 802, 803, 804, 805, 806}
                    ' Unit factors: code 0 gets 0.001, and each listed parameter code gets 1. The
                    ' (CodEscenario, CodPar) key makes a repeated code fail its statement.
                    ' MiEscenario was set to aiEscenario at the start of this method.
                    cmd.CommandText = "INSERT INTO EHDUnidades (CodEscenario, CodPar, Factor) VALUES (" & MiEscenario & ",0,0.001)"
                    cmd.ExecuteNonQuery()
                    For i = 0 To lstParam.Length - 1
                        cmd.CommandText = "INSERT INTO EHDUnidades (CodEscenario, CodPar,Factor) VALUES (" & MiEscenario & "," & lstParam(i) & ",1)"
                        cmd.ExecuteNonQuery()
                    Next

                    ' AsignaAportaciones pairs unshifted EHD codes (CodElementoEH) with project
                    ' elements (CodElementoSG). For each pair, elements draining to the shifted
                    ' outlet are redirected to the project element, and so are aquifer
                    ' destinations when CodTipoElem is 110 or more. Then the element with code
                    ' CodElementoEH + offsetDEs is deleted. Example: with offsetDEs 51, pair (2,
                    ' 7) redirects NudoDestino 53 to 7 and deletes element 53. Any failure, such
                    ' as a missing table, silently ends this step.
                    Try
                        Dim dt As New DataTable
                        Dim adp As New OleDbDataAdapter("select * from AsignaAportaciones", cnMasterEditorQueryOLEDB)
                        adp.Fill(dt)
                        For Each rwAsigna As DataRow In dt.Rows
                            Dim CodElemEH As Integer = rwAsigna("CodElementoEH")
                            Dim CodElemSG As Integer = rwAsigna("CodElementoSG")
                            Dim TipoNudoEH As Integer = rwAsigna("CodTipoElem")

                            cmd.CommandText = "update TauxEscElem set NudoDestino= """ & CodElemSG.ToString & """ where NudoDestino =" & (CodElemEH + offsetDEs).ToString
                            cmd.ExecuteNonQuery()
                            If TipoNudoEH >= 110 Then
                                cmd.CommandText = "update EHDCuenca set AcuDest= """ & CodElemSG.ToString & """ where AcuDest =" & (CodElemEH + offsetAcu).ToString
                                cmd.ExecuteNonQuery()
                            End If
                            cmd.CommandText = "delete from TauxEscElem where CodElemento= " & (CodElemEH + offsetDEs).ToString
                            cmd.ExecuteNonQuery()
                        Next
                    Catch ex As Exception

                    End Try


                    'MUEVE COORDENADAS
                    Try
                        ' AsignaCoordenadas codes get the offset their element type received: type
                        ' 20 gets offsetDEs, types above 109 get offsetAcu, and type 25 gets
                        ' aiCodElem1. This lets generaCoordenadas match them to TAuxEscElem.
                        ' Failures are ignored.
                        cmd.CommandText = "update AsignaCoordenadas set CodElemento=(CodElemento+" & offsetDEs.ToString & ") where CodTipoElem=20"
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = "update AsignaCoordenadas set CodElemento=(CodElemento+" & offsetAcu.ToString & ") where CodTipoElem>109"
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = "update AsignaCoordenadas set CodElemento=(CodElemento+" & aiCodElem1.ToString & ") where CodTipoElem=25"
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                    End Try

                    cnMasterEditorQueryOLEDB.Close() 'Cerrar la conexión

                Catch ex As Exception
                    ' Any error during the edit shows the message with the method name and returns
                    ' False, which stops ImportaEvalHid13.
                    MsgBox(ex.Message & vbCrLf & "En EditaEHD", MsgBoxStyle.Critical)
                    Return False
                End Try
            End Using
        Else
            ' AbrirBDA could not open the .tmp copy.
            MsgBox(My.Resources.resources.EVH_Err_faltaArchivo13)
            Return False

        End If
        Return True
    End Function
    ''' <summary>
    ''' Copies each listed table's rows for the scenario from the .tmp database into the project
    ''' through mCL, which CodElementoMax left bound to the project. Archivos and EHDUnidades are
    ''' first emptied for the scenario; the other tables are written without clearing. The first
    ''' non-empty error text from escribeDataTable becomes an exception that names the table, so the
    ''' tables after it are not copied.
    ''' </summary>
    Private Function CopiaEHDaAQT(ByVal ArchivoEHD As String, ByVal ArchivoBDA As String, ByVal aiEscenario As Integer) As Boolean
        'COPIA LAS TABLAS DE EHD AL FORMATO DE AQT
        Dim errCopy As String = ""
        Try
            If AbrirBDA(ArchivoEHD) Then
                Dim Tablas() As String = {"TAuxEscElem", "EHDCuenca", "EHDVarEstado", "EHDParametros", "Archivos", "EHDUnidades", "TAuxArchivos"}
                For i = 0 To Tablas.Length - 1
                    Dim dt = LeerTablaEHD("select * from " & Tablas(i) & " where CodEscenario=" & aiEscenario)
                    If Tablas(i) = "Archivos" Or Tablas(i) = "EHDUnidades" Then mCL.EjecutaComando("delete from " & Tablas(i) & " where CodEscenario=" & aiEscenario)
                    errCopy = mCL.escribeDataTable(Tablas(i), dt)
                    If errCopy <> "" Then Throw New Exception(My.Resources.resources.EVH_Err_Tablas & vbCrLf & errCopy & vbCrLf & "En " & Tablas(i))
                Next
            Else
                MsgBox(My.Resources.resources.EVH_Err_faltaArchivo13 & " TMP")
                Return False
            End If
            ' Closes MiConexion; CerrarBDA does not use the file argument.
            CerrarBDA(ArchivoEHD)
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Completes the scenario on the project side. It copies the Escenario fields from the .tmp
    ''' database, adds a node and an Aportacion record for each outlet, records data columns for
    ''' each cuenca, and fills missing parameters and state variables from EHDValores0. IniciaDatos
    ''' runs again to rebind mCL. A result below 3 means the project could not be opened, is older
    ''' than 5.83, or the scenario could not be created. A failed Escenario update only shows a
    ''' message, and the method continues.
    ''' </summary>
    Private Function EditaBDAQT(ByVal ArchivoEHD As String, ByVal ArchivoBDA As String, ByVal aiEscenario As Integer) As Boolean
        'COPIA LOS DATOS COMUNES EN AQUATOOL DEL ESCENARIO
        Try
            If AbrirBDA(ArchivoEHD) Then
                If IniciaDatos(ArchivoBDA, aiEscenario) < 3 Then
                    MsgBox(My.Resources.resources.Err_BD_Aquatool)
                    Return False
                End If
                ' Read from the .tmp database. If EditaEHD wrote no row for this scenario, Rows(0)
                ' throws, and the outer Catch reports it.
                Dim dtEscenario = LeerTablaEHD("select * from Escenario where CodEscenario=" & aiEscenario)
                If Not mCL.EjecutaComando("update Escenario set SimulaEvalHid=1 where CodEscenario=" & aiEscenario) Then MsgBox(My.Resources.resources.EVH_Err_escenario)
                If Not mCL.EjecutaComando("update Escenario set EHDFechaIni=""" & dtEscenario.Rows(0)("EHDFechaIni") & """ where CodEscenario=" & aiEscenario) Then MsgBox(My.Resources.resources.EVH_Err_escenario)
                If Not mCL.EjecutaComando("update Escenario set EHDFechaFin=""" & dtEscenario.Rows(0)("EHDFechaFin") & """ where CodEscenario=" & aiEscenario) Then MsgBox(My.Resources.resources.EVH_Err_escenario)
                If Not mCL.EjecutaComando("update Escenario set EHDAcumula=" & dtEscenario.Rows(0)("EHDAcumula") & " where CodEscenario=" & aiEscenario) Then MsgBox(My.Resources.resources.EVH_Err_escenario)
                If Not mCL.EjecutaComando("update Escenario set EHDPasoTiempo=" & dtEscenario.Rows(0)("EHDPasoTiempo") & " where CodEscenario=" & aiEscenario) Then MsgBox(My.Resources.resources.EVH_Err_escenario)

                ' ACTUALIZA TODOS LOS NUDOS CON APORTACION DEFINIDA 
                Dim dtApos = LeerTablaEHD("select * from TAuxEscElem where CodTipoElem=20 and CodEscenario=" & aiEscenario)
                ' New node codes continue above the highest code now in the scenario. Example: a
                ' maximum of 60 with three outlets gives nodes 61, 62 and 63, named "nudo 1" to
                ' "nudo 3" with NumUser 1 to 3.
                Dim CodMaxCodElemento As Integer = Val(mCL.sConsultaBD("SELECT MAX(CodElemento) FROM TAuxEscElem where CodEscenario=" & aiEscenario))
                Dim AportSG As Integer = Val(mCL.sConsultaBD("SELECT DatosAportacionesSimGes FROM Escenario where CodEscenario=" & aiEscenario))
                Dim AportGC As Integer = Val(mCL.sConsultaBD("SELECT DatosAportacionesGesCal FROM Escenario where CodEscenario=" & aiEscenario))
                For i = 0 To dtApos.Rows.Count - 1
                    Dim CodNudoApo As Integer = CodMaxCodElemento + i + 1
                    mCL.EjecutaComando("insert into TAuxEscElem (CodEscenario,CodElemento,CodTipoElem,NomElem,NudoOrigen,NudoDestino,NumUser) values (" & aiEscenario.ToString & "," & CodNudoApo & ",10,'nudo " & i + 1 & "',0,0," & i + 1 & ")")
                    Dim CodAportacion As Integer = dtApos.Rows(i)("CodElemento")
                    ' Rewires the outlet to start at itself and end at its new node.
                    mCL.EjecutaComando("update TAuxEscElem set NudoDestino=" & CodNudoApo & ", NudoOrigen=" & CodAportacion & " where CodElemento=" & CodAportacion)
                    ' The inflow record takes its data sources from the scenario's
                    ' DatosAportacionesSimGes and DatosAportacionesGesCal values read above.
                    mCL.EjecutaComando("insert into Aportacion (CodElemento,CodEscenario,FuenteDatos,FuenteDatosCalidad,FuenteDatosCalidadToxicos) values (" & CodAportacion & "," & aiEscenario & "," & AportSG & "," & AportGC & ",1)")
                    mCL.EjecutaComando("insert into TauxArchivos (CodDato,CodEscenario,Columna,TipoDato) values (" & CodAportacion & "," & aiEscenario & ",0,202)")
                Next
                mCL.CerrarBDA()

                'define los archivos de cada aportacion definida
                Dim dtAportSubsup As DataTable = LeerTablaEHD("select * from TAuxEscElem where CodTipoElem=25 and CodEscenario=" & aiEscenario)
                Dim CodCuenca As Integer
                For Each rwApo As DataRow In dtAportSubsup.Rows
                    CodCuenca = rwApo("CodElemento")
                    Dim dtCca As DataTable = LeerTablaEHD("select * from APO_CUENCAS where CODIGO_CUENCA=" & CodCuenca)
                    mCL.EjecutaComando("insert into TauxArchivos (CodDato,CodEscenario,Columna,TipoDato) values (" & CodCuenca & "," & aiEscenario & "," & dtCca.Rows(0)("COL_PRECIP") & ",620)")
                    mCL.EjecutaComando("insert into TauxArchivos (CodDato,CodEscenario,Columna,TipoDato) values (" & CodCuenca & "," & aiEscenario & "," & dtCca.Rows(0)("COL_EVAPO") & ",621)")
                    mCL.EjecutaComando("insert into TauxArchivos (CodDato,CodEscenario,Columna,TipoDato) values (" & CodCuenca & "," & aiEscenario & "," & dtCca.Rows(0)("COL_TEMP") & ",622)")
                    mCL.CerrarBDA()
                    mCL.AbrirBDA()
                Next
                ' define los parametros y var de los otros modelos que no son el propio
                mCL.EjecutaComando("insert into EHDParametros (CodEscenario,CodElemento,CodModelo,CodPar,Valor) SELECT Query1.CodEscenario, Query1.CodElemento, Query1.CodModelo, Query1.CodParVar, Query1.Valor0 FROM (SELECT TAuxEscElem.CodEscenario, TAuxEscElem.CodElemento, EHDValores0.CodModelo, EHDValores0.CodParVar, EHDValores0.Valor0 FROM EHDValores0, TAuxEscElem WHERE (TAuxEscElem.CodTipoElem=25 AND EHDValores0.CodParVar>100)) as Query1 LEFT OUTER JOIN EHDParametros ON (EHDParametros.CodPar = Query1.CodParVar) AND (EHDParametros.CodElemento = Query1.CodElemento) AND (EHDParametros.CodEscenario = Query1.CodEscenario) Where EHDParametros.CodPar IS NULL and EHDParametros.CodElemento IS NULL and EHDParametros.CodEscenario IS NULL;")
                ' The same pattern for state variables, using CodParVar below 100.
                mCL.EjecutaComando("insert into EHDVarEstado (CodEscenario,CodElemento,CodModelo,CodVar,Valor) SELECT Query1.CodEscenario, Query1.CodElemento, Query1.CodModelo, Query1.CodParVar, Query1.Valor0 FROM (SELECT TAuxEscElem.CodEscenario, TAuxEscElem.CodElemento, EHDValores0.CodModelo, EHDValores0.CodParVar, EHDValores0.Valor0 FROM EHDValores0, TAuxEscElem WHERE (TAuxEscElem.CodTipoElem=25 AND EHDValores0.CodParVar<100)) as Query1 LEFT OUTER JOIN EHDVarEstado ON (EHDVarEstado.CodVar = Query1.CodParVar) AND (EHDVarEstado.CodElemento = Query1.CodElemento) AND (EHDVarEstado.CodEscenario = Query1.CodEscenario) Where EHDVarEstado.CodVar IS NULL and EHDVarEstado.CodElemento IS NULL and EHDVarEstado.CodEscenario IS NULL;")
                mCL.CerrarBDA()
            Else
                MsgBox(My.Resources.resources.EVH_Err_faltaArchivo13 & " TMP")
                Return False
            End If
            CerrarBDA(ArchivoEHD)
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Places every element with a code of aiCodElemMin or higher on a grid, then moves those
    ''' listed in AsignaCoordenadas to their stored positions. Types 20 and 25 also get two
    ''' GIS_Puntos rows: Orden 0 at the element and Orden 1 at its destination. Errors in the grid
    ''' phase are rethrown with the method name and caught by ImportaEvalHid13. An error on a single
    ''' AsignaCoordenadas row is shown, and the loop continues.
    ''' </summary>
    Private Function generaCoordenadas(ByVal ArchivoEHD As String, ByVal ArchivoBDA As String, ByVal aiescenario As Integer, ByVal aiCodElemMin As Integer) As Boolean
        'TODOS LOS ELEMENTOS MAYORES QUE CodElemento se empiezan a poner rayados 
        Try
            'posiciona los elementos fijos en BDA por los que no pasan 
            mCL.AbrirBDA()

            Dim xIni As Double = 10
            Dim yIni As Double = 10
            Dim iLongX As Double = 70
            Dim iLongY As Double = 100
            ' Order matters because outlets (20) read the position of their destination, and the
            ' type 10 nodes EditaBDAQT created for them are placed in the first pass. Cuencas (25)
            ' come last, after the outlets.
            Dim TiposElem() As Integer = {10, 20, 112, 25}
            Dim cuentotipo As Integer = 0

            Do
                Dim dtElems = mCL.leerTipoEnTAuxEscElem(TiposElem(cuentotipo))
                For Each rwElem As DataRow In dtElems.Rows
                    Dim CodElemento As Integer = rwElem("CodElemento")
                    If CodElemento >= aiCodElemMin Then
                        mCL.EjecutaComando("insert into GIS_Elementos (CodEscenario,CodElemento,X,Y,NombrePosX,NombrePosY,Color,TextoGiro,NombreTamanyo,Tamanyo,VerNombre,ColorLinea,ConecSec1,ConecSec2,NomTamRelativo) values (" & aiescenario & "," & CodElemento & "," & xIni & "," & yIni & ",5,4,-1,0,1,1,1,-1,-1,-1,-1)")
                        If TiposElem(cuentotipo) = 20 Or TiposElem(cuentotipo) = 25 Then
                            mCL.EjecutaComando("insert into GIS_Puntos (CodEscenario,CodElemento,X,Y,Orden,Trazado) values (" & aiescenario & "," & CodElemento & "," & xIni & "," & yIni & ",0,1)")
                            ' The destination's position is read back from GIS_Elementos. When the
                            ' query yields no number, Val gives 0 and the end point falls at that
                            ' coordinate.
                            Dim xFin As Single = Val(mCL.sConsultaBD("select X from GIS_Elementos where CodEscenario=" & aiescenario & " and CodElemento=" & rwElem("NudoDestino")))
                            Dim yFin As Single = Val(mCL.sConsultaBD("select Y from GIS_Elementos where CodEscenario=" & aiescenario & " and CodElemento=" & rwElem("NudoDestino")))
                            mCL.EjecutaComando("insert into GIS_Puntos (CodEscenario,CodElemento,X,Y,Orden,Trazado) values (" & aiescenario & "," & CodElemento & "," & xFin & "," & yFin & ",1,1)")
                        End If
                        xIni += iLongX
                        mCL.CerrarBDA()
                        mCL.AbrirBDA()

                    End If
                Next
                ' Rows are 100 units apart, and each new row restarts at x = 0, except after
                ' outlets, where aquifers continue on the outlets' row. Example: nodes at (10,10)
                ' and (80,10); outlets from (0,110) rightward with aquifers after them on y = 110;
                ' cuencas from (0,210).
                If cuentotipo <> 1 Then
                    yIni += iLongY
                    xIni = 0
                End If
                cuentotipo += 1
            Loop While cuentotipo < 4

            If AbrirBDA(ArchivoEHD) Then
                'recoge las coordenadas predefinidas por el modelo
                Try
                    ' User coordinates come from AsignaCoordenadas in the .tmp database, whose
                    ' codes EditaEHD has already shifted.
                    Using cnMasterEditorQueryOLEDB As New OleDbConnection(MiConexion.ConnectionString)
                        Dim cmd As New OleDbCommand
                        cmd.Connection = cnMasterEditorQueryOLEDB
                        Dim dtcoord As New DataTable
                        Dim adp As New OleDbDataAdapter("select * from AsignaCoordenadas", cnMasterEditorQueryOLEDB)
                        adp.Fill(dtcoord)
                        Dim codigo As Integer
                        Dim dtElem As DataTable
                        Dim codtipo As Integer
                        Dim conta As Integer = 0
                        For Each rwCoord As DataRow In dtcoord.Rows
                            conta += 1
                            Try
                                codigo = rwCoord("CodElemento")
                                dtElem = mCL.dtConsultaBD("Select * from TAuxEscElem where CodElemento=" & codigo & " and CodEscenario=" & aiescenario)
                                If dtElem.Rows.Count > 0 Then
                                    xIni = rwCoord("X")
                                    yIni = rwCoord("Y")
                                    mCL.EjecutaComando("update GIS_Elementos set X=" & xIni & ", Y=" & yIni & " where CodElemento=" & codigo.ToString & " and CodEscenario=" & aiescenario.ToString)
                                    codtipo = dtElem.Rows(0)("CodTipoElem")
                                    If codtipo = 20 Or codtipo = 25 Then
                                        mCL.EjecutaComando("update GIS_Puntos set X=" & xIni & ", Y=" & yIni & " where CodElemento=" & codigo.ToString & " and CodEscenario=" & aiescenario.ToString & " and Orden=0")
                                    End If
                                    If codtipo = 20 Then
                                        Dim CodCuenca As Integer = dtElem.Rows(0)("NudoDestino")
                                        ' For an outlet at user position (x, y), its destination
                                        ' element moves to (x+70, y-100) and the outlet's end
                                        ' point follows. Every cuenca draining into the outlet
                                        ' gets its end point at (x, y). Example: an outlet at
                                        ' (300, 400) puts its destination at (370, 300).
                                        mCL.EjecutaComando("update GIS_Elementos set X=" & xIni + iLongX & ", Y=" & yIni - iLongY & " where CodElemento=" & CodCuenca.ToString & " and CodEscenario=" & aiescenario.ToString)
                                        mCL.EjecutaComando("update GIS_Puntos set X=" & xIni + iLongX & ", Y=" & yIni - iLongY & " where CodElemento=" & codigo.ToString & " and CodEscenario=" & aiescenario.ToString & " and Orden=1")
                                        Dim dtAports = mCL.dtConsultaBD("select CodElemento from TAuxEscElem where NudoDestino=" & codigo.ToString & " and CodTipoElem=25")
                                        For Each rwCca As DataRow In dtAports.Rows
                                            mCL.EjecutaComando("update GIS_Puntos set X=" & xIni & ", Y=" & yIni & " where CodElemento=" & rwCca("CodElemento").ToString & " and CodEscenario=" & aiescenario.ToString & " and Orden=1")
                                        Next
                                    End If
                                End If
                            Catch ex As Exception
                                MsgBox(ex.ToString & vbCrLf & "En registro " & conta & vbCrLf & "En generaCoordenada - asigna coordenadas usuario")
                            End Try
                        Next
                    End Using
                Catch

                End Try
                CerrarBDA(ArchivoEHD)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message & vbCrLf & "En generaCoordenadas")
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Copies the files with codes 3 to 5 from the EHD side into the project's scenario folder,
    ''' creating that folder if needed. Files that do not exist are skipped, and existing targets
    ''' are overwritten.
    ''' </summary>
    Private Function CopiaArchivos(ByVal ArchivoEHD As String, ByVal ArchivoBDA As String, ByVal aiEscenario As Integer) As Boolean
        'COPIA LOS ARCHIVOS DEL EVALHID.DOC PARA PODER ALMACENARLOS EN LOS DATOS DEL AQT (PROYECTO)
        Try
            If AbrirBDA(ArchivoEHD) Then
                'COPIA TODOS LOS ARCHIVOS EXISTENTES EN EL EHD
                Dim dtArchivosSim = LeerTablaEHD("select * from APO_ARCHIVOS_SIMULACION")
                Dim PathEHD As String = Path.GetFullPath(dtArchivosSim.Select("CodArchivo=0")(0)("RUTA"))
                ' The source folder is the EHD file's folder plus the last segment of the code 0
                ' path. Example: a .tmp file in C:\a with a code 0 path ending in \datos gives
                ' C:\a\datos.
                Dim dirEHD As String = Path.GetDirectoryName(ArchivoEHD) & "\" & Path.GetFileName(PathEHD)
                Dim DirAQT As String = Path.GetDirectoryName(ArchivoBDA) & "\" & mCL.sConsultaBD("Select PathEscenario from Escenario where CodEscenario=" & aiEscenario)
                If Not IO.Directory.Exists(DirAQT) Then IO.Directory.CreateDirectory(DirAQT)
                Dim CodArchivo As Integer
                For CodArchivo = 3 To 5 ' aunque la 5 no existe
                    Dim CadenaRuta As String = "\" & dtArchivosSim.Select("CodArchivo=" & CodArchivo)(0)("RUTA").ToString
                    If File.Exists(dirEHD & CadenaRuta) Then
                        File.Copy(dirEHD & CadenaRuta, DirAQT & CadenaRuta, True)
                    End If
                Next
                CerrarBDA(ArchivoEHD)
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Also binds mCL to the project and creates the scenario when needed, through IniciaDatos.
    ''' Example: a maximum of 40 returns 41. When CInt cannot convert the query result, it falls
    ''' back to -1 and returns 0.
    ''' </summary>
    Private Function CodElementoMax(ByVal ArchivoBDA As String, ByVal aiEscenario As Integer) As Integer
        'Devuelve el código de elemento máximo más uno del proyecto (en AQT)
        If IniciaDatos(ArchivoBDA, aiEscenario) < 3 Then
            MsgBox(My.Resources.resources.Err_BD_Aquatool)
            Throw New Exception(My.Resources.resources.Err_BD_Aquatool)
        End If
        Dim CodAQT As Integer
        Try
            CodAQT = CInt(mCL.sConsultaBD("SELECT MAX(Codelemento) FROM TAuxEscElem where CodEscenario=" & aiEscenario))
        Catch ex As Exception
            CodAQT = -1
        End Try
        Return CodAQT + 1
    End Function
#End Region
#Region "ACCIONES COMUNES"
    'FUNCIONES PARA GESTIONAR CONEXIONES
    Private Function AbrirBDA(ByVal Archivo As String) As Boolean
        MiConexion = New OleDbConnection
        MiConexion.ConnectionString = "Provider=Microsoft.jet.OLEDB.4.0;Data Source=" & Archivo
        Try
            MiConexion.Open()
            miCommand.Connection = MiConexion
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Closes whichever connection AbrirBDA opened last; any error on close is ignored.
    ''' </summary>
    Friend Sub CerrarBDA(ByVal archivo As String)
        Try
            If MiConexion IsNot Nothing Then MiConexion.Close()
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Clases privadas para gestión de lectura"
    Private Function IniciaDatos(ByVal asBD As String, ByVal aiEscenario As Integer) As Integer
        'Devuelve un número para indicar qué ha ocurrido: 1=no encuentra archivo AQT, 2=Bda no modificada, 3=escenario creado, 4=escenario existente, -3=error al crear el escenario
        'para la importacion de los datos
        Dim codError As Integer = 0
        ' mCL is replaced by a new reader for this project and scenario, which later steps of the
        ' import keep using.
        mCL = New ClaseLectura(asBD, aiEscenario)
        If Not mCL.AbrirBDA() Then
            Return 1
        Else
            ' The full version value is compared with 5.83 before it is truncated into mNVERSIBD.
            Dim nVersionBD As Double = CDbl(mCL.sConsultaBD("select BaseDatos from Version"))
            mNVERSIBD = CInt(nVersionBD)
            If nVersionBD < 5.83 Then
                Return 2
            End If
            ' coge la version del EvalHid: ignoramos si no es el 9
            mnVersiEVH = CInt(mCL.sConsultaBD("Select Version from Modelos where CodModelo=9"))

            Dim dtEscenario As DataTable
            dtEscenario = mCL.LeerTabla("Escenario", , "")
            MiEscenario = aiEscenario
            ' When the Escenario read does not return exactly one row, a new row is inserted with
            ' the folder name EscenarioEvalHid plus the scenario number; an existing row is left
            ' untouched.
            If dtEscenario.Rows.Count <> 1 Then
                'No existe el escenario anterior
                Dim sSQL = "insert into Escenario (PathEscenario,SimulaEvalHid) values ('EscenarioEvalHid" & aiEscenario.ToString & "',1)"
                If Not mCL.EjecutaComando(sSQL) Then Return -3
                codError = 3
            Else
                'existe escenario anterior, incluso es aquí también eval_Hid no se toca el escenario
                codError = 4
            End If
            ' The folder is read back from the scenario row, whether it was just created or
            ' already existed.
            msPathEsc = Path.GetDirectoryName(asBD) & "\" & mCL.sConsultaBD("Select PathEscenario from Escenario where " & _
                                                                            " CodEscenario=" & MiEscenario)
            If Right(msPathEsc, 1) <> "\" Then msPathEsc = msPathEsc & "\"
            Return codError
        End If
    End Function
    ''' <summary>
    ''' Reads through MiConexion, so it targets whichever file AbrirBDA opened last. An OLE DB error
    ''' shows a message with the SQL and returns an empty table, so callers that index Rows(0) then
    ''' throw.
    ''' </summary>
    Private Function LeerTablaEHD(ByVal asSQL As String) As DataTable
        Dim dt As New DataTable
        Dim adp As New OleDbDataAdapter(asSQL, MiConexion)
        Try
            adp.Fill(dt)
        Catch ex As OleDb.OleDbException
            MsgBox(My.Resources.resources.Err_EnlazarTabla & asSQL)
        End Try

        Return dt
    End Function
#End Region
#Region "Funciones públicas para transferir datos de la salida del EvalHid a SimGes"
    ''' <summary>
    ''' Actualiza las aportaciones de SimGes y GesCal con los datos de la simulación de EvalHid,
    ''' en el escenario aiEscenario especificado
    ''' </summary>
    ''' <param name="ArchivoBDA"></param>
    ''' <param name="aiEscenario"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ActualizaAportacionesEvalHidASimges(ByVal ArchivoBDA As String, ByVal aiEscenario As Integer, Optional ByVal OrdenAArchivo As Boolean = False) As Boolean
        ' DatosGenerales must run first because it sets mCL, dirEscenario, archAposEvalHid and
        ' aArchivo. OrdenAArchivo can only switch file mode on after DatosGenerales has chosen it
        ' from the scenario settings.
        archivoProy = ArchivoBDA
        MiEscenario = aiEscenario
        If Not DatosGenerales() Then Return False
        If OrdenAArchivo Then aArchivo = True
        If Not TransfiereDatos() Then Return False
        Return True
    End Function
#End Region
#Region "Variables privadas necesarias para la transferencia de datos de resultados de EvalHID a SimGes"
    ''' <summary>
    ''' Full path of EvalHid.info in the scenario folder; set by DatosGenerales.
    ''' </summary>
    Private archAposEvalHid As String
    Private archivoApos As String
    ''' <summary>
    ''' True makes TransfiereDatos rewrite the scenario's inflow file; False makes it write
    ''' TAuxMensualHistor rows.
    ''' </summary>
    Private aArchivo As Boolean
    Private archivoProy As String
    ''' <summary>
    ''' Type 20 elements of the project scenario, used to check that each target node exists.
    ''' </summary>
    Private dtApos As DataTable
    ''' <summary>
    ''' EHDCuenca rows, used by CargarParametrosSimulacionEvalHid to check model types.
    ''' </summary>
    Private mdtCcas As DataTable
    Private mDTApInt As DataTable
    Private mDTAcu As DataTable
    ''' <summary>
    ''' Scenario folder with a trailing backslash, built from the project path and PathEscenario.
    ''' </summary>
    Private dirEscenario As String
#End Region
#Region "Funciones para transferir datos de la salida del EvalHid a SimGes"
    ''' <summary>
    ''' obtiene los datos generales para escribir las aportaciones obtenidas en EvalHid en SimGes Aquatool
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DatosGenerales() As Boolean
        ' Opens the project, checks that EvalHid.info exists in the scenario folder, and chooses
        ' the output mode. The connection is closed on every exit after it has been opened. Any
        ' failure shows the exception and returns False.
        Try
            mCL = New ClaseLectura(archivoProy, MiEscenario)
            If Not mCL.AbrirBDA() Then Throw New Exception(My.Resources.resources.Err_BD_Aquatool)
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try
        Dim drEscenario As DataRow
        Try
            mNVERSIBD = CInt(mCL.sConsultaBD("select BaseDatos from Version"))
            drEscenario = mCL.dtConsultaBD("select * from Escenario where CodEscenario=" & MiEscenario).Rows(0)

            'lee los datos comunes de la base de datos AQT: dirección de trabajo y archivo de aportacions
            dirEscenario = Path.GetDirectoryName(archivoProy) & "\" & drEscenario("PathEscenario").ToString & "\"
            archAposEvalHid = Path.Combine(dirEscenario, "EvalHid.info")
            If Not File.Exists(archAposEvalHid) Then
                Throw New Exception(My.Resources.resources.EVH_Err_Resultados)
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
            mCL.CerrarBDA()
            Return False
        End Try
        'mira si Optiges está definido, para ajustar la columna de asignación
        Try
            ' File mode is chosen when the Optiges simulation is on with inflow source 3, or when
            ' the SimGes inflow source is 3.
            aArchivo = (drEscenario("SimulaOptiges") And (drEscenario("DatosAportacionesOptiges") = 3)) Or _
                (drEscenario("DatosAportacionesSimGes") = 3)  'el aportacion optiges no modifica, es hereditable

        Catch ex As Exception
            MsgBox(ex.ToString)
            mCL.CerrarBDA()
            Return False
        End Try

        mCL.CerrarBDA()
        Return True

    End Function
    ''' <summary>
    ''' transfiere los datos del fichero de resultados de evalhid a simges (AQT)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>asume que los datos generales y la conexión con la base de datos ya están abiertos y la conex a AQT cerrada</remarks>
    Private Function TransfiereDatos() As Boolean
        'desglosa los registros que contiene cada serie y los asigna a las aportaciones SimGes
        Try
            'pesca las aportaciones que coinciden en EvalHib con SimGes
            'el archivo de EvalHib está hecho con el compilador de evalhid, que pasa todas las cadenas a 255 bytes con espacios en blanco a la derecha. Por eso, truncamos antes de hacer la división.
            Dim cFunc As New clsFunciones
            ' EvalHid.info is read through clsFunciones. NUMEROSERIES and CONFIGTABLA give the
            ' column layout, and their difference must be 2, the layout the series lines rely on:
            ' month in column 0, year in column 1. Example: values 2 and -2 give FinSim 4, which
            ' passes the check.
            If Not cFunc.leeArchivoXML(archAposEvalHid, True) Then Return False
            With cFunc
                Dim IniSim As Integer = .DameValor("NUMEROSERIES")
                Dim FinSim As Integer = .DameValor("CONFIGTABLA")
                If FinSim < 0 Then FinSim = IniSim - FinSim
                If FinSim - IniSim <> 2 Then Throw New Exception(My.Resources.resources.EVH_Err_datosNoMes)
                ' CODELEMENTOS holds tab-separated rows of element types, demand node codes and
                ' inflow node codes. When it has five lines, the first one is skipped.
                Dim ArrayElem = .DameValor("CODELEMENTOS").Split(vbCr)
                Dim CodElem(), CodNudoDemanda(), CodNudoAp() As String
                Dim offset As Integer = 0
                If ArrayElem.Length = 5 Then offset = 1
                CodElem = ArrayElem(offset).Split(vbTab)
                CodNudoDemanda = ArrayElem(offset + 1).Split(vbTab)
                CodNudoAp = ArrayElem(offset + 2).Split(vbTab)
                Dim ColElem As New Collection
                Dim CodNudosSimgesA As New Collection
                Dim ColTot As New Collection
                ' Scans columns FinSim-IniSim to FinSim-1. A type 20 column feeds the node in the
                ' demand row. A column of type 110 or more is used only when its inflow node is
                ' negative, and the sign is stripped. Example: type 112 with inflow node -35 maps
                ' to node 35; a value of +35 would be ignored.
                For i = FinSim - IniSim To FinSim - 1
                    If Val(CodElem(i)) = 20 Then
                        ColElem.Add(i)
                        CodNudosSimgesA.Add(Val(CodNudoDemanda(i)))
                    ElseIf Val(CodElem(i)) >= 110 Then
                        If Val(CodNudoAp(i)) < 0 Then
                            ColElem.Add(i)
                            CodNudosSimgesA.Add(Val(CodNudoAp(i).Trim("-"c)))
                        End If
                    End If
                Next
                mCL.AbrirBDA()
                dtApos = mCL.leerTipoEnTAuxEscElem(20)
                For i = 1 To CodNudosSimgesA.Count
                    ' Each target node must match exactly one type 20 element in the project. In
                    ' file mode, its TauxArchivos column must also be 1 or more; otherwise the
                    ' whole transfer stops.
                    If dtApos.Select("CodElemento=" & CodNudosSimgesA(i).ToString).Length <> 1 Then
                        Throw New Exception(My.Resources.resources.EVH_Err_faltaApoSimges)
                    End If
                    If aArchivo Then
                        Dim Col As Integer = Val(mCL.sConsultaBD("select Columna from TauxArchivos where CodDato=" & CodNudosSimgesA(i).ToString & " and CodEscenario=" & MiEscenario))
                        If Col < 1 Then Throw New Exception(My.Resources.resources.EVH_Err_faltaApoSimges)
                        ColTot.Add(Col)
                    Else
                        mCL.EjecutaComando("delete from TAuxMensualHistor where CodElemento=" & CodNudosSimgesA(i).ToString & " and CodEscenario=" & MiEscenario)
                    End If
                Next
                mCL.CerrarBDA()

                Dim Series() As String = .DameValor("SERIES").Split(vbCr)
                If aArchivo Then
                    'comprueba que EvalHid existe y lo copia 
                    mCL.AbrirBDA()
                    Dim archApo = dirEscenario & mCL.sConsultaBD("select ArchAport from Escenario where CodEscenario=" & MiEscenario)
                    mCL.CerrarBDA()
                    If Not File.Exists(archApo) Then Throw New Exception(My.Resources.resources.Ehd_faltanAportaciones)

                    ' Keeps a .bak copy and rebuilds the inflow file from it. The three header
                    ' lines, the width line and the names line are copied. Each data line then
                    ' keeps its two leading fields and the next iAnchoEHD values, with the mapped
                    ' columns overwritten. Example: a node with Columna 3 writes its EvalHid value
                    ' into index 2, the third value after the date fields.
                    File.Copy(archApo, archApo & ".bak", True)
                    'Abre evalHidOLD y lee hasta la segunda línea
                    Using srEhdOLD As New StreamReader(archApo & ".bak", Encoding.Default)
                        Using swEhdnew As New StreamWriter(archApo, False, Encoding.Default)
                            swEhdnew.WriteLine(srEhdOLD.ReadLine())
                            swEhdnew.WriteLine(srEhdOLD.ReadLine())
                            swEhdnew.WriteLine(srEhdOLD.ReadLine())
                            'escribe las dos primeras líneas
                            Dim iAnchoEHD As Integer = Val(srEhdOLD.ReadLine())
                            swEhdnew.WriteLine(iAnchoEHD) 'Ancho EvalHid
                            For ncolApo = 1 To ColTot.Count
                                If ColTot(ncolApo) > iAnchoEHD Then Throw New Exception(String.Format(My.Resources.resources.Ehd_columnaSimgesFuera, ncolApo + 1))
                            Next
                            swEhdnew.WriteLine(srEhdOLD.ReadLine()) 'nombre de cuencas
                            Dim linea As String
                            Dim ArrResultOld() As String
                            Dim ArrResultNew() As Double

                            For nMes = 1 To Series.Length - 2
                                linea = srEhdOLD.ReadLine()
                                ' If the inflow file runs out before the series does, a message is
                                ' shown and True is returned with the lines written so far.
                                If linea Is Nothing Then
                                    MsgBox(My.Resources.resources.Ehd_EvalhidMasLargo)
                                    Return True
                                End If
                                ArrResultOld = linea.Split(vbTab)
                                If ArrResultOld.Length = 1 Then ArrResultOld = linea.Split(" "c)
                                ReDim ArrResultNew(iAnchoEHD - 1)
                                Dim ArrResultEHD() As String = Series(nMes).Split(vbTab)
                                For iCol1 As Integer = 0 To iAnchoEHD - 1
                                    ArrResultNew(iCol1) = Val(ArrResultOld(iCol1 + 2))
                                Next
                                For ii = 1 To CodNudosSimgesA.Count
                                    ArrResultNew(ColTot(ii) - 1) = Val(ArrResultEHD(ColElem(ii)))
                                Next
                                swEhdnew.Write(ArrResultOld(0) & vbTab & ArrResultOld(1))
                                For ncol = 0 To iAnchoEHD - 1
                                    ' Values are written in invariant culture with up to four
                                    ' decimals, so the decimal separator is always a dot.
                                    swEhdnew.Write(vbTab & ArrResultNew(ncol).ToString("0.####", System.Globalization.CultureInfo.InvariantCulture))
                                Next
                                swEhdnew.WriteLine()
                            Next
                        End Using
                        ' Lines left in the old file mean it is longer than the series, so the
                        ' backup is restored and False is returned.
                        If srEhdOLD.ReadLine() IsNot Nothing Then
                            MsgBox(My.Resources.resources.Ehd_EvalhidMasCorto)
                            File.Copy(archApo & ".bak", archApo, True)
                            Return False
                        End If
                    End Using


                Else
                    mCL.AbrirBDA()
                    ' CodElemento = -1 yields an empty table with TAuxMensualHistor's columns.
                    ' Rows are built in it and written at the end with one escribeDataTable call.
                    Dim dtMen As DataTable = mCL.dtConsultaBD("Select * from TAuxMensualHistor where CodElemento=-1")
                    'borra los datos existentes 
                    For nApo = 1 To CodNudosSimgesA.Count
                        mCL.EjecutaComando("DELETE TAuxMensualHistor.* FROM TAuxMensualHistor Where TAuxMensualHistor.CodEscenario=" & MiEscenario & " and TAuxMensualHistor.CodElemento= " & CodNudosSimgesA(nApo))
                    Next
                    For nMes = 1 To Series.Length - 2
                        CodElem = Series(nMes).Split(vbTab)
                        For nApo = 1 To CodNudosSimgesA.Count
                            ' A second value for the same element, year and month overwrites the
                            ' first rather than adding a row.
                            Dim drr() = dtMen.Select("CodElemento=" & CodNudosSimgesA(nApo) & " and Annio = " & Val(CodElem(1)) & " and Mes=" & Val(CodElem(0)))
                            If drr.Length > 0 Then
                                drr(0)("Valor") = Val(CodElem(ColElem(nApo)))
                            Else
                                Dim dr = dtMen.NewRow
                                dr("CodEscenario") = MiEscenario
                                dr("TipoDato") = 202
                                dr("Annio") = Val(CodElem(1))
                                dr("Mes") = Val(CodElem(0))
                                dr("CodElemento") = CodNudosSimgesA(nApo)
                                dr("Valor") = Val(CodElem(ColElem(nApo)))
                                dtMen.Rows.Add(dr)
                            End If
                        Next
                    Next
                    mCL.escribeDataTable("TAuxMensualHistor", dtMen)
                    mCL.CerrarBDA()
                End If
            End With

        Catch ex As Exception
            MsgBox(ex.ToString)
            mCL.CerrarBDA()
            Return False
        End Try
        Return True
    End Function
#End Region
#Region "Funciones para cargar los parámetros y las variables de estado en Simges para simular con EvalHid"
    ''' <summary>
    ''' Reads the XML file named by code 2 in Archivos and writes each cuenca's parameters and
    ''' initial state values into EHDParametros and EHDVarEstado. The cuenca and snow model types
    ''' must match the imported ones, or it stops with a message, and cuencas already processed stay
    ''' written. A project that cannot be opened throws instead of returning False.
    ''' </summary>
    Public Function CargarParametrosSimulacionEvalHid(ByVal ArchivoBDA As String, ByVal aiEscenario As Integer) As Boolean
        archivoProy = ArchivoBDA
        MiEscenario = aiEscenario
        mCL = New ClaseLectura(archivoProy, MiEscenario)
        If Not mCL.AbrirBDA() Then Throw New Exception(My.Resources.resources.Err_BD_Aquatool)
        mNVERSIBD = CInt(mCL.sConsultaBD("select BaseDatos from Version"))

        'lee los datos comunes de la base de datos AQT: dirección de trabajo y archivo de aportacions
        dirEscenario = Path.GetDirectoryName(archivoProy) & "\" & mCL.sConsultaBD("select PathEscenario from Escenario where CodEscenario=" & MiEscenario) & "\"
        Dim ARchivoXML = dirEscenario & mCL.sConsultaBD("select Nombre from Archivos where CodArchivo=2 and CodEscenario=" & MiEscenario)

        mCL.CerrarBDA()

        'si llega aquí sin error, los archivos existen, y los parámetros y var_Estado-
        Dim cFunc As New clsFunciones
        If cFunc.leeArchivoXML(ARchivoXML, False) Then
            With cFunc
                'el archivo está sin Trim
                Dim sCuencas = .DameValor("N_CUENCAS")
                ' N_CUENCAS is missing or empty, so there is nothing to load.
                If sCuencas = Nothing Or sCuencas = "" Then
                    MsgBox(My.Resources.resources.EVH_err_SinDatos & ARchivoXML)
                    Return False
                End If
                mdtCcas = mCL.LeerTabla("EHDCuenca")
                For nc As Integer = 0 To sCuencas - 1
                    Dim clCuenca As New clsFunciones
                    ' Each CUENCA block nc is wrapped in its own root element so that a separate
                    ' reader can pick out its fields.
                    clCuenca.LeeXML("<Cuenca1>" & .DameValor("CUENCA", nc) & "</Cuenca1>")
                    Dim codElem As Integer = Val(clCuenca.DameValor("CODIGO_CUENCA"))
                    Dim dr As DataRow() = mdtCcas.Select("CodElemento=" & codElem)
                    If dr.Length < 1 Then
                        MsgBox(My.Resources.resources.EVH_ERR_faltaCCA)
                        Return False
                    End If
                    Dim nValor As Integer = Val(clCuenca.DameValor("TIPO_MODELO_CUENCA"))
                    If nValor <> dr(0)("TipoModeloCca") Then
                        MsgBox(My.Resources.resources.EVH_err_cambiaTipoModelo & mCL.LeerTabla("TAuxEscElem", codElem).Rows(0)("NomElem"))
                        Return False
                    End If
                    ' A stored snow type of -1 skips all snow handling. Otherwise nNieve is
                    ' replaced by the XML value, which must equal the stored value minus the 20
                    ' that EditaEHD added.
                    Dim nNieve As Integer = dr(0)("TipoModeloNieve")
                    If nNieve > 0 Then
                        nNieve = Val(clCuenca.DameValor("TIPO_MODELO_NIEVE"))
                        If nNieve + 20 <> dr(0)("TipoModeloNieve") Then
                            MsgBox(My.Resources.resources.EVH_err_cambiaTipoModelo & mCL.LeerTabla("TAuxEscElem", codElem).Rows(0)("NomElem"))
                            Return False
                        End If
                    End If
                    Dim dtPar As DataTable = mCL.LeerTabla("EHDParametros", codElem, "CodPar")
                    Dim sValores() As String = clCuenca.DameValor("PARAMETROS_CUENCA").Trim(" "c).Split(" "c)
                    Dim sValoresNieve() As String = Nothing
                    If nNieve > 0 Then sValoresNieve = clCuenca.DameValor("PARAMETROS_NIEVE").Trim(" "c).Split(" "c)
                    Dim nParam = 0
                    Dim nParamNieve = 0
                    Try
                        For Each drPar As DataRow In dtPar.Rows
                            ' Cuenca parameters are the codes strictly between nValor*100 and
                            ' (nValor+1)*100. Snow parameters lie between (nNieve+6)*100 and
                            ' (nNieve+7)*100, which matches the +600 EditaEHD gave them. Values
                            ' are taken from the space-separated lists in row order. Example:
                            ' nValor 2 covers 201 to 299, and nNieve 1 covers 701 to 799. Too few
                            ' values raise an index error, which is reported.
                            If drPar("CodPar") > nValor * 100 And drPar("CodPar") < (nValor + 1) * 100 Then
                                drPar("Valor") = Val(sValores(nParam))
                                nParam += 1
                            ElseIf nNieve > 0 And drPar("CodPar") > ((nNieve + 6) * 100) And drPar("CodPar") < ((nNieve + 7) * 100) Then
                                drPar("Valor") = Val(sValoresNieve(nParamNieve))
                                nParamNieve += 1
                            End If
                        Next
                    Catch ex As Exception
                        MsgBox(My.Resources.resources.EVH_err_params & " " & mCL.LeerTabla("TAuxEscElem", codElem).Rows(0)("NomElem") & vbCrLf & ex.ToString)
                        Return False
                    End Try
                    ' Existing rows for the cuenca are deleted before the edited table is written
                    ' back.
                    mCL.sConsultaBD("delete from EHDParametros where CodElemento=" & codElem & " and CodEscenario=" & MiEscenario)
                    mCL.escribeDataTable("EHDParametros", dtPar)

                    Dim dtVarEst As DataTable = mCL.LeerTabla("EHDVarEstado", codElem, "CodVar")
                    sValores = clCuenca.DameValor("COND_INI_VAR_ESTADO").Trim(" "c).Split(" "c)
                    If nNieve > 0 Then sValoresNieve = clCuenca.DameValor("COND_INI_VAR_ESTADO_NIEVE").Trim(" "c).Split(" "c)
                    nParam = 0
                    nParamNieve = 0
                    Try
                        For Each drVarEst As DataRow In dtVarEst.Rows
                            ' State variables use the same scheme in tens. nValor 2 covers 21 to
                            ' 29, and snow type 1 covers 71 to 79, matching EditaEHD's +60.
                            If drVarEst("CodVar") > nValor * 10 And drVarEst("CodVar") < (nValor + 1) * 10 Then
                                drVarEst("Valor") = Val(sValores(nParam))
                                nParam += 1
                            ElseIf nNieve > 0 And drVarEst("CodVar") > ((nNieve + 6) * 10) And drVarEst("CodVar") < ((nNieve + 7) * 10) Then
                                drVarEst("Valor") = Val(sValoresNieve(nParamNieve))
                                nParamNieve += 1
                            End If
                        Next
                    Catch ex As Exception
                        MsgBox(My.Resources.resources.EVH_err_VarsEstado & " " & mCL.LeerTabla("TAuxEscElem", codElem).Rows(0)("NomElem") & vbCrLf & ex.ToString)
                        Return False
                    End Try
                    mCL.sConsultaBD("delete from EHDVarEstado where CodElemento=" & codElem & " and CodEscenario=" & MiEscenario)
                    mCL.escribeDataTable("EHDVarEstado", dtVarEst)


                Next

            End With
        Else
            MsgBox(My.Resources.resources.EVH_err_SinDatos)
            Return False

        End If

        Return True
    End Function
#End Region
#Region "IDispose"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
        End If
        ' The flag is set on every call, so a second Dispose finds it already True.
        Me.disposedValue = True
    End Sub


    ' Este código se agrega para implementar Dispose() correctamente.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' No cambie este código. Coloque el código de limpieza en Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
