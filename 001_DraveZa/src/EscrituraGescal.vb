' Generates the input files for the GESCAL water quality model from a scenario stored in a
' database. GenerarDatosGesCal drives the whole run in a fixed order: the SIMGES data, the
' GesArch.cal index file, the coefficients file check, the general quality data file, the monthly
' contribution quality file (only for newer database versions) and finally the tablaCal.dir2
' post-process table. The steps share state held in fields and module-level globals: the open
' ClaseLectura connection, the scenario folder msPathEsc, the model switches ModTemp, ModOD,
' ModNitrogeno and ModFito, and the version numbers. Error text gathers in msInfoEstado, though
' some steps show a message box instead. The constructor switches the application culture to
' en-US, and only Dispose switches it back.
Imports System.Data
Imports System.IO

Public Class EscrituraGescal
    Implements IDisposable
    ''' <summary>
    ''' Database reader opened in GenerarDatosGesCal and shared by every later step; it is closed on
    ''' the success path of EscribeDatosGenerales and on each early failure exit before that step.
    ''' </summary>
    Private CL As ClaseLectura
    Private CE As ClaseEscrituraGesCal
    Private FicheroResul As String
    Private DatGeneral As DataTable
    Private DatTemperatura As DataTable
    Private DatElem As DataTable
    Private DatCont1Orden As DataTable
    Private DatGeneralCont1Orden As DataTable
    Private DatModOxigDisuelto As DataTable
    Private DatGeneralConducc As DataTable
    Private DatGeneralEmbal As DataTable
    Private DatCargaContDifusa As DataTable
    Private DatAcuiferos As DataTable
    Private DatDepuracion As DataTable
    Private DatIndicadores As DataTable
    Private DatTAuxUmbralAlarm As DataTable
    Private DatCurvasTemp As DataTable
    Private mNApint As Int32
    Private mdtApInt As DataTable
    ''' <summary>
    ''' Data source code for each contribution, indexed in the same order as the rows of mdtApInt;
    ''' filled by EscribeDatosAportaciones_DefOrigen.
    ''' </summary>
    Private miOrigAp() As Int32
    ''' <summary>
    ''' Contribution names cut to 10 characters, parallel to miOrigAp; they become the column
    ''' headers of each block in the contributions file.
    ''' </summary>
    Private msNoms() As String
    ''' <summary>
    ''' Count of first-order contaminants (IdCont above 9), built up in EscribeDatosAportaciones and
    ''' read by nCont and by the column lookup in leeArchAp.
    ''' </summary>
    Private mnCont1orden As Int32 = 0
    ''' <summary>
    ''' Accumulated error text; EscribeGescal returns it, so an empty string means no step appended
    ''' a message.
    ''' </summary>
    Private msInfoEstado As String
    ''' <summary>
    ''' Kept after escribeDatosSimges because EscribeDatosGenerales later writes its element code
    ''' text into the quality file.
    ''' </summary>
    Private EscSimges As simges

    Public Sub New()
        ModNitrogeno = False
        ModFito = False
        ModTemp = False
        ModOD = False
        msInfoEstado = ""
        '----------------      Cambiar cultura a la configuración Regional de USA
        ' para que el punto sea el separador decimal.
        OriginalCulture = My.Application.Culture.Name
        ' Makes the point the decimal separator in every number written to the files. The previous
        ' culture name is saved first so Dispose can restore it, so callers must dispose the
        ' instance.
        My.Application.ChangeCulture("en-US")
    End Sub
    ''' <summary>
    ''' Runs the full generation and turns a failure code into an appended message. Any result other
    ''' than -1 counts as failure.
    ''' </summary>
    Public Function EscribeGescal(ByVal NombreBDA As String, ByVal CodEscenario As Int32) As String
        If GenerarDatosGesCal(NombreBDA, CodEscenario) <> -1 Then
            msInfoEstado &= My.Resources.Ges_errEscribiendoDatos '"Error en escritura de datos de calidad GESCAL"
        End If
        Return msInfoEstado

    End Function

    ''' <summary>
    ''' Returns -1 on success, following the VB True value, and 0 on any failed step. Each step runs
    ''' only if the one before it succeeded, because later steps read state set earlier: msPathEsc,
    ''' the version numbers, the model switches and EscSimges.
    ''' </summary>
    Public Function GenerarDatosGesCal(ByVal NombreBDA As String, ByVal CodEscenario As Int32) As Int32
        Dim lbParaOptiges As Boolean = False
        CL = New ClaseLectura(NombreBDA, CodEscenario)
        CL.AbrirBDA()
        Dim dt As DataTable = CL.dtConsultaBD("select * from Escenario where CodEscenario=" & CodEscenario)
        ' The database is closed before throwing, so a missing scenario leaves no open connection
        ' behind.
        If dt.Rows.Count = 0 Then CL.CerrarBDA() : Throw New Exception(My.Resources.Err_NoEscen) 'No existe el escenario especificado
        ' This flag later makes GesArch.cal name OPTIGES rather than SIMGES as the driving model.
        If dt.Rows(0).Item("SimulaOptiges") Then lbParaOptiges = True


        ' SIMGES data must be written first; its element code text is appended to the quality file
        ' near the end of EscribeDatosGenerales.
        If escribeDatosSimges(NombreBDA, CodEscenario) = False Then CL.CerrarBDA() : Return 0
        ' Every output file is placed in this folder: the database directory plus the scenario's
        ' relative path, always ending in a backslash.
        msPathEsc = Path.GetDirectoryName(NombreBDA) & "\" & dt.Rows(0).Item("PathEscenario")
        If Microsoft.VisualBasic.Right(msPathEsc, 1) <> "\" Then msPathEsc &= "\"
        mNVERSIBD = CL.sConsultaBD("select BaseDatos from Version")
        mNVERSIGESCAL = CL.sConsultaBD("select Gescal from Version")


        If escGesArchCal(lbParaOptiges) = False Then CL.CerrarBDA() : Return 0

        If compruebaArchCoef(CodEscenario) = False Then CL.CerrarBDA() : Return 0 'comprueba si existe el archivo coeficientes. sino lo copia

        ' EscribeDatosGenerales closes the database itself on both its success and inner failure
        ' paths, so no CerrarBDA call is made here.
        If EscribeDatosGenerales(NombreBDA, CodEscenario) <> -1 Then Return 0


        ' The contribution quality file is written only for database version 2.5 or later. It runs
        ' after EscribeDatosGenerales because it reads DatGeneral and the model switches that step
        ' sets.
        If mNVERSIBD >= 2.5 Then If EscribeDatosAportaciones() = False Then Return 0


        Dim pp As New DatosPostProcesos
        pp.Escribe(CL)

        Return -1

    End Function
    ''' <summary>
    ''' Asks the SIMGES writer for GESCAL-specific output; an empty returned string is taken as
    ''' success.
    ''' </summary>
    Private Function escribeDatosSimges(ByVal NombreBDA As String, ByVal CodEscenario As Int32) As Boolean
        EscSimges = New simges
        EscSimges.paraGescal = True
        If EscSimges.EscribeSimges(NombreBDA, CodEscenario) = "" Then Return True
        Return False
    End Function
    ''' <summary>
    ''' Loads all quality tables, counts element types and writes the quality data file named by
    ''' ArchFCal. Returns -1 on success. On an inner failure it closes the file and the database and
    ''' returns 0. An outer failure only shows a message and falls through with the Int32 default of
    ''' 0.
    ''' </summary>
    Private Function EscribeDatosGenerales(ByVal NombreBDA As String, ByVal CodEscenario As Int32) As Int32
        Dim tAux As New DataTable
        Try


            FicheroResul = CL.sConsultaBD("Select ArchFCal from MC_ArchivosSimulacion where  CodEscenario=" & CodEscenario)

            DatGeneral = CL.LeerTabla("MC_DatosGenerales")
            ' The model switches are only ever set to True here; the constructor reset them to
            ' False. EscribeDatosAportaciones and DatosPostProcesos both depend on these values.
            If DatGeneral.Rows(0).Item("ModTemper") = True Then ModTemp = True
            If DatGeneral.Rows(0).Item("ModOD") = True Then ModOD = True
            If DatGeneral.Rows(0).Item("ModNitrogeno") = True Then ModNitrogeno = True
            If DatGeneral.Rows(0).Item("ModFito") = True Then ModFito = True
            DatTemperatura = CL.LeerTabla("MC_Temperatura")

            DatElem = CL.LeerTabla("TAuxEscElem")

            DatCont1Orden = CL.LeerTabla("MC_ctmt1orden")
            DatGeneralCont1Orden = CL.LeerTabla("MCDatosGeneralesContaminantes")
            DatModOxigDisuelto = CL.LeerTabla("MC_OxigenoDisuelto")
            DatGeneralConducc = CL.LeerTabla("MC_DGConducciones")
            DatGeneralEmbal = CL.LeerTabla("MC_DGEmbalses")
            DatCargaContDifusa = CL.LeerTabla("MC_TAuxCargaContDifusa")
            DatAcuiferos = CL.LeerTabla("MC_CondInicial")
            DatDepuracion = CL.LeerTabla("MC_Depuracion")
            DatIndicadores = CL.LeerTabla("MC_alarmas")
            DatTAuxUmbralAlarm = CL.LeerTabla("MC_TAuxUmbralAlarma")
            DatCurvasTemp = CL.LeerTabla("MC_curvasModulacion")
            ' Counts the elements of each type code 50 to 54 and 90 in the scenario. The same
            ' codes 50 to 54 are listed again by type in DatosPostProcesos.
            Dim AdpT1 As New OleDb.OleDbDataAdapter("SELECT Count(CodElemento) FROM TAuxEscElem WHERE CodEscenario=" & CodEscenario & " AND CodTipoElem=50", CL.MiConexion)
            AdpT1.Fill(tAux)
            Dim ContT1Elem As Int32 = tAux.Rows(0).Item(0)
            AdpT1.Dispose()
            ' Clearing the rows between fills leaves the next count in Rows(0) of the reused
            ' table.
            tAux.Clear()
            Dim AdpT2 As New OleDb.OleDbDataAdapter("SELECT Count(CodElemento) FROM TAuxEscElem WHERE CodEscenario=" & CodEscenario & " AND CodTipoElem=51", CL.MiConexion)
            AdpT2.Fill(tAux)
            Dim ContT2Elem As Int32 = tAux.Rows(0).Item(0)
            AdpT2.Dispose()
            tAux.Clear()
            Dim AdpT3 As New OleDb.OleDbDataAdapter("SELECT Count(CodElemento) FROM TAuxEscElem WHERE CodEscenario=" & CodEscenario & " AND CodTipoElem=52", CL.MiConexion)
            AdpT3.Fill(tAux)
            Dim ContT3Elem As Int32 = tAux.Rows(0).Item(0)
            AdpT3.Dispose()
            tAux.Clear()
            Dim AdpT4 As New OleDb.OleDbDataAdapter("SELECT Count(CodElemento) FROM TAuxEscElem WHERE CodEscenario=" & CodEscenario & " AND CodTipoElem=53", CL.MiConexion)
            AdpT4.Fill(tAux)
            Dim ContT4Elem As Int32 = tAux.Rows(0).Item(0)
            AdpT4.Dispose()
            tAux.Clear()
            Dim AdpT5 As New OleDb.OleDbDataAdapter("SELECT Count(CodElemento) FROM TAuxEscElem WHERE CodEscenario=" & CodEscenario & " AND CodTipoElem=54", CL.MiConexion)
            AdpT5.Fill(tAux)
            Dim ContT5Elem As Int32 = tAux.Rows(0).Item(0)
            AdpT5.Dispose()
            tAux.Clear()
            Dim AdpRetPant As New OleDb.OleDbDataAdapter("SELECT Count(CodElemento) FROM TauxEscElem WHERE CodEscenario=" & CodEscenario & " AND CodTipoElem=90", CL.MiConexion)
            AdpRetPant.Fill(tAux)
            Dim ContRetPant As Int32 = tAux.Rows(0).Item(0)
            AdpRetPant.Dispose()
            tAux.Clear()
            Dim AdpCurvTemp As New OleDb.OleDbDataAdapter("SELECT Count(id) FROM MC_curvasModulacion WHERE CodEscenario=" & CodEscenario, CL.MiConexion)
            AdpCurvTemp.Fill(tAux)
            Dim ContCurvTemp As Int32 = tAux.Rows(0).Item(0)


            Dim archi As String = msPathEsc & FicheroResul
            ' The writer receives the reader so it can run its own queries while writing.
            CE = New ClaseEscrituraGesCal(archi)
            CE.refClaseLectura = CL
            CE.AbrirFE()
            ' The write calls must keep this order, since each one appends its section to the same
            ' open file.
            Try
                CE.ContT1 = ContT1Elem
                CE.ContT2 = ContT2Elem
                CE.ContT3 = ContT3Elem
                CE.ContT4 = ContT4Elem
                CE.ContT5 = ContT5Elem
                CE.NumeroAcu = CL.sConsultaBD("SELECT Count(CodElemento) FROM TauxEscElem WHERE CodEscenario=" & CodEscenario & " AND CodTipoElem>=110 AND CodTipoElem<=117")
                CE.NumeroRet = ContRetPant
                CE.NumeroTom = CL.sConsultaBD("SELECT Count(CodElemento) FROM TauxEscElem WHERE CodEscenario=" & CodEscenario & " AND CodTipoElem=40")
                CE.EscribirDatGeneral(DatGeneral)

                ' GESCAL 1.1 and later takes the temperature method from the general data; older
                ' versions always get method 0.
                If mNVERSIGESCAL >= 1.1 Then
                    CE.EscribirDatTemperatura(DatTemperatura, DatElem, DatGeneral.Rows(0).Item("MetodoTemp"))
                Else
                    CE.EscribirDatTemperatura(DatTemperatura, DatElem, 0)
                End If
                CE.EscribirDatCont1Orden(DatCont1Orden, DatGeneralCont1Orden, DatElem)
                CE.EscribirDatOxigenoDisuelto(DatModOxigDisuelto)

                Dim numtoxicos As Int32 = 0 'numero de toxicos. Este valor solo se usa en v >2 y BD >= 4.99
                If mNVERSIGESCAL > 1.99 And mNVERSIBD > 4.99 Then
                    numtoxicos = Val(DatGeneral.Rows(0).Item("NumToxicos"))
                    CE.EscribirDatosToxicos(numtoxicos)
                End If

                CE.EscribirDatGeneralConducc(DatGeneralConducc)
                CE.EscribirDatGeneralEmbal(DatGeneralEmbal)


                If mNVERSIGESCAL > 1.99 And mNVERSIBD > 4.99 Then
                    CE.EscribirCondInic(numtoxicos, DatGeneralConducc, DatGeneralEmbal, DatCargaContDifusa, DatAcuiferos, DatDepuracion)
                Else
                    CE.EscribirParteV(DatCargaContDifusa, CodEscenario, DatElem, DatAcuiferos, DatDepuracion)
                End If
                CE.EscribirIndicAlarma(DatIndicadores, DatTAuxUmbralAlarm, CodEscenario, DatElem)

                CE.EscribirCurvasTemp(DatCurvasTemp, ContCurvTemp, CodEscenario)

                ' Appends the element code text produced by the SIMGES writer kept from
                ' escribeDatosSimges.
                CE.EscribeEsto(EscSimges.dame_texto_CodElementos)


            Catch ex As Exception
                ' Both the output file and the database are closed before reporting, so a failed
                ' write leaves neither open.
                CE.CerrarFE()
                CL.CerrarBDA()
                MsgBox(My.Resources.Err_EscrDatosGenCalidad & vbCrLf & ex.Message, MsgBoxStyle.Critical) 'Error escribiendo Datos Generales de Calidad de las aguas
                Return 0
            End Try
            CE.CerrarFE()
            CL.CerrarBDA()
            Return -1

        Catch ex As Exception
            MsgBox(My.Resources.Err_EscrDatosGenCalidad & vbCrLf & ex.Message, MsgBoxStyle.Critical) 'Error escribiendo Datos Generales de Calidad de las aguas
        End Try
    End Function
    ''' <summary>
    ''' Writes the monthly quality file for contributions, named by ArchAport, but only when
    ''' DatosAportacionesGescal is 1 or 2 (database 2.8 or later). Otherwise it writes nothing and
    ''' still returns True. Any exception, including the one rethrown by the per-block writer,
    ''' appends a message and returns False.
    ''' </summary>
    Private Function EscribeDatosAportaciones() As Boolean
        Dim codApor As Integer = 0
        Dim EscribeDatosCalAportaciones As Boolean

        Try
            Dim tAux As DataTable = CL.LeerTabla("Escenario")
            If mNVERSIBD >= 2.8 Then
                codApor = tAux.Rows(0).Item("DatosAportacionesGescal")
                EscribeDatosCalAportaciones = IIf(codApor = 1 Or codApor = 2, True, False)
            Else
                EscribeDatosCalAportaciones = False
            End If

            If EscribeDatosCalAportaciones Then
                ' Only contributions of element type 20 are loaded; their row order fixes the
                ' column order of every block.
                mdtApInt = CL.leerTipoEnTAuxEscElem(20) 'no hay problema, en mdtApInt sólo tenemos los que tienen algún componente
                mNApint = mdtApInt.Rows.Count

                Dim Agnio1 As Int32 = tAux.Rows(0).Item("Agnio1")
                Dim NumAgnios As Int32 = tAux.Rows(0).Item("NumAgnios")


                tAux = CL.LeerTabla("MC_DatosGenerales")
                Dim lsFAp As String = tAux.Rows(0).Item("ArchAport")

                '' Hemos de escribir en primer lugar todas las 1a orden excepto la 0 para establecer el numero de contaminantes
                tAux = CL.LeerTabla("MCDatosGeneralesContaminantes")
                ' Starts with one slot and grows with ReDim Preserve. IdCont values above 9 are
                ' the first-order contaminants, and they are collected in table order.
                Dim naCont1(0) As Int32 'define el tamaño de la tabla
                For Each rTabla As DataRow In tAux.Rows
                    If rTabla.Item("IdCont") > 9 Then
                        ReDim Preserve naCont1(mnCont1orden)
                        naCont1(mnCont1orden) = rTabla.Item("IdCont")
                        mnCont1orden += 1 '' tenemos mnCont1orden contaminantes de 1ª orden
                    End If
                Next
                '' definimos el orden de las aportaciones
                If EscribeDatosAportaciones_DefOrigen() = False Then Return False

                Using sW As New StreamWriter(msPathEsc & lsFAp)
                    sW.WriteLine("""CALIDAD APORTACIONES""")
                    sW.WriteLine("""""")
                    sW.WriteLine("""Datos simulacion""")
                    ' Header line: number of contributions, then the number of variable blocks
                    ' from EscribeDatosAportaciones_nCont.
                    sW.WriteLine(mNApint & " " & EscribeDatosAportaciones_nCont())

                    ' Blocks follow a fixed order: temperature (1), first-order contaminants,
                    ' dissolved oxygen pair (2, 3), nitrogen (4 to 6), phytoplankton (7 to 9) and
                    ' toxics. Nitrogen needs OD on, and phytoplankton needs nitrogen on.
                    If ModTemp = True Then Escribedatosaportaciones_1cont(1, Agnio1, NumAgnios, sW, lsFAp)

                    If mnCont1orden > 0 Then
                        For codApor = 0 To mnCont1orden - 1
                            Escribedatosaportaciones_1cont(naCont1(codApor), Agnio1, NumAgnios, sW, lsFAp)
                        Next
                    End If
                    If ModOD = True Then
                        Escribedatosaportaciones_1cont(2, Agnio1, NumAgnios, sW, lsFAp)
                        Escribedatosaportaciones_1cont(3, Agnio1, NumAgnios, sW, lsFAp)
                        If ModNitrogeno = True Then
                            Escribedatosaportaciones_1cont(4, Agnio1, NumAgnios, sW, lsFAp)
                            Escribedatosaportaciones_1cont(5, Agnio1, NumAgnios, sW, lsFAp)
                            Escribedatosaportaciones_1cont(6, Agnio1, NumAgnios, sW, lsFAp)
                            If ModFito = True Then
                                Escribedatosaportaciones_1cont(7, Agnio1, NumAgnios, sW, lsFAp)
                                Escribedatosaportaciones_1cont(8, Agnio1, NumAgnios, sW, lsFAp)
                                Escribedatosaportaciones_1cont(9, Agnio1, NumAgnios, sW, lsFAp)
                            End If
                        End If
                    End If
                    If mNVERSIGESCAL > 1.99 And mNVERSIBD > 4.99 Then
                        'agnadimos los contaminantes toxicos
                        Dim numtoxicos As Int32 = Val(DatGeneral.Rows(0).Item("NumToxicos"))
                        For codApor = 0 To numtoxicos - 1 Step 1
                            ' Toxic block codes start at 1001, so with 3 toxics the codes are
                            ' 1001, 1002 and 1003.
                            Escribedatosaportaciones_1cont(1001 + codApor, Agnio1, NumAgnios, sW, lsFAp)
                        Next
                    End If
                    sW.Close()
                End Using
            End If

            Return True
        Catch ex As Exception

            msInfoEstado &= My.Resources.Ges_errEscrituraDatosCalidadAporta & vbCrLf ' "Error escribiendo datos de Calidad del Archivo de Aportaciones" & vbCrLf
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Counts the non-toxic blocks using the same nesting as the writes. For example, with
    ''' temperature, OD, nitrogen and phytoplankton all on and 2 first-order contaminants, the count
    ''' is 1+2+3+3+2 = 11.
    ''' </summary>
    Private Function EscribeDatosAportaciones_nCont() As Int32
        Dim nCont As Int32 = 0
        If ModTemp = True Then nCont += 1
        If ModOD = True Then
            nCont += 2
            If ModNitrogeno = True Then
                nCont += 3
                If ModFito = True Then nCont += 3
            End If
        End If

        nCont += mnCont1orden '' más los contaminantes de 1ª orden q vamos a escribir
        Return nCont
    End Function
    ''' <summary>
    ''' Sizes the per-contribution arrays to mNApint and fills them. A blank or -1
    ''' FuenteDatosCalidad becomes source 3, the contributions file; any other value is converted
    ''' with Val. Any failure returns False, and the caller stops before creating the file.
    ''' </summary>
    Private Function EscribeDatosAportaciones_DefOrigen() As Boolean
        Dim ido As Int32

        Try
            ReDim miOrigAp(mNApint - 1), msNoms(mNApint - 1)
            For lnirow As Int32 = 0 To mNApint - 1
                ido = mdtApInt.Rows(lnirow).Item("CodElemento")
                Dim tdt As DataTable = CL.LeerTabla("Aportacion", ido)
                Dim lo As String = tdt.Rows(0).Item("FuenteDatosCalidad").ToString
                If lo = "" Or lo = "-1" Then
                    miOrigAp(lnirow) = 3 '' DEBE
                Else
                    miOrigAp(lnirow) = Val(lo)
                End If
                msNoms(lnirow) = Left(mdtApInt.Rows(lnirow).Item("NomElem"), 10)
            Next lnirow
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Writes one variable block. First it collects a months-by-contributions matrix, then writes
    ''' the type name line, a header row of year, month and contribution names, one row per month
    ''' and a closing FIN.
    ''' </summary>
    Private Function Escribedatosaportaciones_1cont(ByVal aiTipo As Int32, ByVal Agnio1 As Int32, ByVal NumAgnios As Int32, _
                                                    ByVal sW As StreamWriter, ByVal lsFile As String) As Boolean
        ' Rows are months (NumAgnios*12) and columns are contributions. For example, 10 years and
        ' 4 contributions give a 120 by 4 matrix.
        Dim lmConc(NumAgnios * 12 - 1, mNApint - 1) As Double
        Dim lndat() As Double
        Dim ai As Int32
        Dim as1 As Int32
        Dim lnAgnio As Int32

        ReDim lndat(NumAgnios * 12 - 1)
        For Na As Int32 = 0 To mNApint - 1
            Try
                ai = mdtApInt.Rows(Na).Item("CodElemento")
                ' Toxic codes take their source per element from FuenteDatosCalidadToxicos,
                ' queried again for each contribution; other codes use the source cached in
                ' miOrigAp.
                If aiTipo >= 1000 Then '' toxicos buscamos en la tabla de toxicos la variable FuenteDatosCalidadToxicos
                    as1 = Val(CL.sConsultaBD("select FuenteDatosCalidadToxicos from Aportacion where CodEscenario=" & CL.Escenario & " and CodElemento=" & ai))
                Else
                    as1 = miOrigAp(Na)
                End If
                ' Source 1 reads the monthly table without a start year, source 3 reads columns
                ' from the contributions file, and any other value reads the monthly table from
                ' Agnio1. The data type code is 1000 plus the block code, so temperature (1) reads
                ' type 1001.
                Select Case as1
                    Case 1 '' TAuxMensual de sons
                        lndat = CL.leeTAuxMensual(NumAgnios, 1000 + aiTipo, ai)
                    Case 3 '' Archivo aportaciones
                        lndat = Escribedatosaportaciones_leeArchAp(lsFile, NumAgnios, aiTipo, Na + 1, Agnio1)
                    Case Else
                        lndat = CL.leeTAuxMensual(NumAgnios, 1000 + aiTipo, ai, Agnio1)
                End Select

                For lnmes As Int32 = 0 To NumAgnios * 12 - 1
                    lmConc(lnmes, Na) = lndat(lnmes)
                Next
            Catch ex As Exception
                ' The whole error text gathered so far is rethrown. This stops the remaining
                ' blocks, and EscribeDatosAportaciones then adds its own message.
                msInfoEstado &= String.Format(My.Resources.Ges_errEscrituraConcentraciones, Na + 1, mdtApInt.Rows(Na).Item("NomElem")) & vbCrLf & ex.Message & vbCrLf '"Error escribiendo las concentraciones del elemento {0} {1}
                Throw New Exception(msInfoEstado)
            End Try

        Next Na

        sW.WriteLine(cCom(CL.sConsultaBD("select TipoDato from TAuxTipoDato where CodTipoDato=" & (1000 + aiTipo))))

        sW.Write(cCom("AÑO") & " " & cCom("MES") & " ")
        For Na As Int32 = 0 To mNApint - 1
            sW.Write(cCom(msNoms(Na)) & " ")
        Next
        sW.WriteLine()

        For lnMes As Int32 = 0 To NumAgnios * 12 - 1
            ' The months form a hydrological year that starts in month 10 of Agnio1. For example,
            ' lnMes 0 gives Agnio1 month 10, lnMes 2 gives Agnio1 month 12, lnMes 3 gives Agnio1+1
            ' month 1, and lnMes 11 gives (11+1) Mod 12 = 0, plus 9 = month 9 of Agnio1+1.
            lnAgnio = Agnio1 + Int((lnMes + 1) / 12)
            Dim lnmes1 As Int32 = (lnMes + 1) Mod 12
            If lnmes1 > 3 Then
                lnmes1 -= 3
                lnAgnio += 1
            Else
                lnmes1 += 9
            End If
            sW.Write(lnAgnio & " " & lnmes1)
            For Na As Int32 = 0 To mNApint - 1
                sW.Write(" " & lmConc(lnMes, Na))
            Next
            sW.WriteLine()
        Next
        sW.WriteLine("FIN")
    End Function
    ''' <summary>
    ''' Finds which variable column to read from the existing contributions file. It walks the
    ''' contaminants table ordered by IdCont; the position counter restarts at 1 on the first IdCont
    ''' above 9. For codes 9 or below the column is the position plus mnCont1orden minus 1. For
    ''' first-order codes it is the position, moved one place when temperature is on. For example,
    ''' the second first-order row with temperature on gives column 3.
    ''' </summary>
    Private Function Escribedatosaportaciones_leeArchAp(ByVal lsFile As String, _
                                      ByVal NumAgnios As Int32, ByVal aiTipo As Int32, _
                                     ByVal aiApo As Int32, ByVal Agnio1 As Int32) As Double()
        Dim lnTipo As Int32
        Dim naTipo As Int32 = 0 '' numero de 1ª orden
        Dim lbPrimero As Boolean = True
        Dim tdt As DataTable = CL.LeerTabla("MCDatosGeneralesContaminantes", , "IdCont")
        For Each rt As DataRow In tdt.Rows
            naTipo += 1
            If rt.Item("IdCont") > 9 And lbPrimero Then
                lbPrimero = False
                naTipo = 1
            End If
            If aiTipo = rt.Item("IdCont") Then
                If aiTipo <= 9 Then
                    lnTipo = naTipo + mnCont1orden - 1
                    Exit For
                End If
                If ModTemp = True Then naTipo += 1
                lnTipo = naTipo
                Exit For
            End If
        Next
        Return CL.leeArchAp(lsFile, NumAgnios, lnTipo, aiApo, Agnio1)
    End Function

    ''' <summary>
    ''' Writes GesArch.cal, the index file that lists the GESCAL input and output file names in a
    ''' fixed line order. Each name is written in double quotes, with a label line before each
    ''' group. On failure it shows the exception and returns False.
    ''' </summary>
    Private Function escGesArchCal(Optional ByVal abParaOptiges As Boolean = False) As Boolean
        Try
            Dim tdt As DataTable = CL.LeerTabla("Escenario")
            Dim tdta As DataTable = CL.LeerTabla("ArchivosSimulacion")
            Dim tdt2 As DataTable = CL.LeerTabla("MC_DatosGenerales")
            Dim tdt3 As DataTable = CL.LeerTabla("MC_ArchivosSimulacion")


            'MC_ArchivosSimulacion(ArchFisSim, ArchResuSim, ArchFCal, ArchAport, ArchCoef, ArchCondParc, _
            ' ArchEmbParc, ArchResul, IndCondCalibr, ArchCondCalibr, IndEmbCalibr, ArchEmbCalibr, ArchErr)

            Using Str As New StreamWriter(msPathEsc & "GesArch.cal")
                ' Versions above 1 write a version label line; version 1 writes the older physical
                ' file label instead.
                If GlobalGescal.mNVERSIGESCAL > 1 Then
                    Str.WriteLine(My.Resources.Etiq_Version & GlobalGescal.mNVERSIGESCAL.ToString("0.0"))
                Else
                    Str.WriteLine(My.Resources.Gesc_NomArFisic) 'Nombre del archivo para la entrada de datos fisicos del Modelo de Calidad  GESCAL
                End If
                Str.WriteLine("""" & tdta.Rows(0).Item("ArchFis") & """")

                Str.WriteLine("""" & tdt.Rows(0).Item("ArchResul") & """") 'nombre archivo Resultados Gescal
                Str.WriteLine("""Tabla.txt""")
                Str.WriteLine(My.Resources.Gesc_NomArcDatCalidad) 'Nombre  archivo datos de calidad de las entradas y condiciones iniciales
                Str.WriteLine("""" & tdt3.Rows(0).Item("ArchFCal") & """")

                Str.WriteLine("""" & tdt2.Rows(0).Item("ArchAport") & """") 'archivo aportaciones

                Str.WriteLine("""" & tdt3.Rows(0).Item("ArchCoef") & """")
                Str.WriteLine(My.Resources.Gesc_NomArcResult) 'Nombre archivos de resultados
                Str.WriteLine("""" & tdt3.Rows(0).Item("ArchCondParc") & """")
                Str.WriteLine("""" & tdt3.Rows(0).Item("ArchEmbParc") & """")
                Str.WriteLine("""" & tdt2.Rows(0).Item("ArchResul") & """")
                Str.WriteLine("""" & tdt3.Rows(0).Item("ArchResultCsv") & """")

                Str.WriteLine(My.Resources.Gesc_Calibracion) 'Calibración
                Str.WriteLine(Val(tdt3.Rows(0).Item("IndCondCalibr")))
                Str.WriteLine("""" & tdt3.Rows(0).Item("ArchCondCalibr") & """")
                Str.WriteLine(Val(tdt3.Rows(0).Item("IndEmbCalibr")))
                Str.WriteLine("""" & tdt3.Rows(0).Item("ArchEmbCalibr") & """")

                Str.WriteLine(My.Resources.Gesc_ArchivErrores) 'Archivo de errores
                Str.WriteLine("""" & tdt3.Rows(0).Item("ArchErr") & """")


                ' Versions above 1.99 end with the driving model and its version: OPTIGES when the
                ' scenario simulates for Optiges, SIMGES otherwise. Older versions end with the
                ' altitude option set to 0.
                If mNVERSIGESCAL > 1.99 Then '15/01/08. Opción Modelo ( Simges )
                    If abParaOptiges Then
                        Str.WriteLine("OPTIGES")
                        Str.WriteLine(CL.sConsultaBD("select Version from Modelos where CodModelo=2"))
                    Else
                        Str.WriteLine("SIMGES")
                        Str.WriteLine(CL.sConsultaBD("select Simges from Version"))
                    End If
                Else '15/01/08. Opción Altitud
                    Str.WriteLine(My.Resources.Gesc_OpcAltitud) 'Opcion Altitud
                    Str.WriteLine("0")
                End If
                Str.Close()
            End Using
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Makes sure the kinetic coefficients file exists in the scenario folder. A missing file is
    ''' copied from coeftes.cal in the application folder. For GESCAL above 1.99, an existing file
    ''' whose first 12 characters are not &lt;CONSTANTES&gt; is overwritten from the same template
    ''' only if the user answers Yes. Declining still returns True.
    ''' </summary>
    Private Function compruebaArchCoef(ByVal codEscenario As Int32) As Boolean
        Dim lsCoef As String = CL.sConsultaBD("select ArchCoef from MC_ArchivosSimulacion where CodEscenario=" & codEscenario)
        Try
            If Dir(msPathEsc & lsCoef) = "" Then
                File.Copy(My.Application.Info.DirectoryPath & "\coeftes.cal", msPathEsc & lsCoef)
            ElseIf mNVERSIGESCAL > 1.99 Then
                'Si el tipo de archivo es de gescal 2.0 o superior comprobamos si es del mismo tipo.
                Dim lsLine As String = Left(My.Computer.FileSystem.ReadAllText(msPathEsc & lsCoef), 12)

                If lsLine <> "<CONSTANTES>" Then
                    Dim mRes As MsgBoxResult = MsgBox(My.Resources.Gesc_archCoef, MsgBoxStyle.Information Or MsgBoxStyle.YesNo, My.Resources.Sim_DatosSimulacion & "GESCAL")
                    If mRes = MsgBoxResult.Yes Then
                        File.Copy(My.Application.Info.DirectoryPath & "\coeftes.cal", msPathEsc & lsCoef, True)

                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(My.Resources.Err_GC_archCoef & vbCrLf & ex.ToString) '  "Error comprobando el archivo de coeficientes cinéticos (.coef)")
            Return False
        End Try
        Return True
    End Function


#Region "IDisposable Support"
    Private disposedValue As Boolean = False ' No detectar llamadas redundantes

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Restores the culture saved in the constructor. There is no finalizer, so this
                ' happens only through an explicit Dispose call.
                My.Application.ChangeCulture(OriginalCulture)
            End If

        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' No cambiar este código. Coloque el código de limpieza en Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Writes tablaCal.dir2, which lists every quality variable for each element of the given types
    ''' under a post-process code: 131 to 135 for types 50 to 54, and 130 and 136 for type 12.
    ''' </summary>
    Private Class DatosPostProcesos
        Friend Function Escribe(ByRef aCL As ClaseLectura) As Boolean
            Dim tAux As DataTable
            Try
                Using sW As New StreamWriter(msPathEsc & "tablaCal.dir2")
                    'Temperatura         131
                    tAux = aCL.leerTipoEnTAuxEscElem(50)
                    sW.Write(ListaCods(tAux, 131))
                    'Temperatura adsorbida   132
                    tAux = aCL.leerTipoEnTAuxEscElem(51)
                    sW.Write(ListaCods(tAux, 132))
                    'Cont 1º Orden adsorbida   133
                    tAux = aCL.leerTipoEnTAuxEscElem(52)
                    sW.Write(ListaCods(tAux, 133))
                    'Cont toxico vivo        134
                    tAux = aCL.leerTipoEnTAuxEscElem(53)
                    sW.Write(ListaCods(tAux, 134))
                    'Cont toxico vivo adsorbido 135
                    tAux = aCL.leerTipoEnTAuxEscElem(54)
                    sW.Write(ListaCods(tAux, 135))
                    'Fangos activos          130
                    tAux = aCL.leerTipoEnTAuxEscElem(12)
                    sW.Write(ListaCods(tAux, 130))
                    'Lodos Primarios         136
                    sW.Write(ListaCods(tAux, 136))
                    sW.Close()
                End Using
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function
        ''' <summary>
        ''' Builds one tab-separated line per element and variable: type code, element code, type
        ''' code plus 370, and variable number. For example, type 131, element 7, temperature on and
        ''' one arbitrary contaminant give 131 7 501 1 and 131 7 501 10.
        ''' </summary>
        Private Function ListaCods(ByVal adt As DataTable, ByVal aTipo As Int32) As String
            Const lcSep As Char = ControlChars.Tab

            Dim lsRes As String = ""
            Dim lsRes1 As String = aTipo.ToString & lcSep
            Dim lsRes2 As String
            For Each lr As DataRow In adt.Rows
                lsRes2 = lsRes1 & lr.Item("CodElemento") & lcSep & (aTipo + 370) & lcSep
                If ModTemp = True Then lsRes &= lsRes2 & "1" & vbCrLf
                ' Arbitrary contaminants are numbered from 10, matching the IdCont values above 9
                ' used for first-order contaminants.
                For inumt As Int32 = 1 To pNumContArbi
                    lsRes &= lsRes2 & (9 + inumt) & vbCrLf
                Next
                If ModOD = True Then lsRes &= lsRes2 & "2" & vbCrLf & lsRes2 & "3" & vbCrLf
                If ModNitrogeno = True Then lsRes &= lsRes2 & "4" & vbCrLf & lsRes2 & "5" & vbCrLf & lsRes2 & "6" & vbCrLf
                If ModFito = True Then lsRes &= lsRes2 & "7" & vbCrLf & lsRes2 & "8" & vbCrLf & lsRes2 & "9" & vbCrLf
            Next
            Return lsRes
        End Function
    End Class

End Class
