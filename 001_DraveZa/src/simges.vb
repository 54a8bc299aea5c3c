Imports System.IO
Imports System.Globalization

''' <summary>
''' Escribe los archivos de datos de SIMGES de un escenario en su carpeta: simges.dat (datos
''' generales y un bloque por tipo de elemento) y el archivo de aportaciones del escenario
''' (Escenario.ArchAport). Los escritores de GESCAL, SIMRISK y OPTIGES leen la base de datos a
''' través de él (mCL) y toman sus bloques y recuentos. Mientras vive, la cultura es en-US, para
''' que el punto sea el separador decimal; Dispose la devuelve.
''' </summary>
Public Class simges
    Implements IDisposable

    ''' <summary>Lectura de la base de datos del escenario abierta por IniciaDatos.</summary>
    Friend mCL As ClaseLectura
    ' Modelo que pide los datos; se escribe en la cabecera de simges.dat.
    Friend paraGescal As Boolean
    Friend paraSimrisk As Boolean
    Friend paraOptiges As Boolean
    ''' <summary>Versión de SIMGES de la base de datos (Version.Simges).</summary>
    Friend version As Single
    ''' <summary>Versión de OPTIGES de DATGEN.OPT. Por debajo de 3 los bloques van sin su número
    ''' de elementos, que va en la línea de recuentos.</summary>
    Friend OTVersion As Single = 2
    ''' <summary>Nombre del archivo de aportaciones del escenario (sin carpeta).</summary>
    Friend ArchivoAportaciones As String = ""

    Private mCEsc As New clsFunciones
    Private mLic As New Licencia
    Private mdrEscenario As DataRow
    Private mdtElem As DataTable            ' TAuxEscElem del escenario, por tipo y NumUser
    Private mdtIndic As DataTable           ' IndicAlarma del escenario, por CodElemento
    Private mNumUser As New Dictionary(Of Integer, Integer)
    Private msInfoEstado As String = ""

    ' Meses del año hidrológico, de octubre a septiembre.
    Private Shared ReadOnly MESES() As Integer = {10, 11, 12, 1, 2, 3, 4, 5, 6, 7, 8, 9}
    ' Tipos de elemento que se escriben, en el orden de los bloques.
    Private Shared ReadOnly TIPOS() As Integer = {10, 11, 12, 20, 30, 40, 50, 51, 52, 53, 54, 60, 70, 80, 90,
                                                  110, 111, 112, 113, 114, 115, 116, 117}
    ' Campos que guardan el CodElemento de otro elemento: se escriben como su NumUser.
    Private Shared ReadOnly CAMPOS_ELEMENTO() As String = {"pNVertidos", "pCodAcuifInfilt", "pCodEmbalsePie",
                                                           "pElemRetorno", "pAcuBombeo", "pAcuRecarga",
                                                           "CodAcuifDestino", "OP_ElemRetorno"}

    Public Sub New()
        ' Un escritor creado dentro de otro (GESCAL, SIMRISK) ya encuentra en-US y no pisa la
        ' cultura guardada.
        If My.Application.Culture.Name <> "en-US" Then OriginalCulture = My.Application.Culture.Name
        My.Application.ChangeCulture("en-US")
    End Sub

#Region "Escritura de los datos de SIMGES"

    ''' <summary>
    ''' Escribe simges.dat y el archivo de aportaciones. Devuelve "" si todo fue bien; si no, el
    ''' mensaje. Sin licencia de SIMGES rigen los límites de la versión de evaluación y, si el
    ''' escenario los supera, no se escribe nada.
    ''' </summary>
    Public Function EscribeSimges(ByVal asBD As String, ByVal aiEscenario As Integer) As String
        Dim lsResul As String = IniciaDatos(asBD, aiEscenario)
        If lsResul <> "" Then Return lsResul
        Try
            leeTauxEscElem()
            If Not compruebaLicencia("SIMGES") Then Return My.Resources.Limites & vbNewLine & mLic.verLimites()
            escribeDatGen()
            If Not EscribeAportaciones(asBD, aiEscenario) Then Return msInfoEstado & mCEsc.msg(4001)
        Catch ex As Exception
            Return ex.Message
        End Try
        Return msInfoEstado
    End Function

    ''' <summary>
    ''' Abre la base de datos y lee el escenario, la versión de la base de datos y la de SIMGES.
    ''' Deja en GlobalGescal el escenario y su carpeta (msPathEsc, acabada en "\").
    ''' </summary>
    Friend Function IniciaDatos(ByVal asBD As String, ByVal aiEscenario As Integer) As String
        If mCL IsNot Nothing Then mCL.CerrarBDA()
        mdtElem = Nothing
        msInfoEstado = ""
        mCL = New ClaseLectura(asBD, aiEscenario)
        If Not mCL.AbrirBDA() Then Return My.Resources.Err_AbriendArchi & asBD
        Dim dt As DataTable = mCL.LeerTabla("Escenario")
        If dt.Rows.Count = 0 Then Return My.Resources.Err_NoEscen
        mdrEscenario = dt.Rows(0)
        GlobalGescal.Escenario = aiEscenario
        mNVERSIBD = CSng(Val(mCL.sConsultaBD("select BaseDatos from Version")))
        version = CSng(Val(mCL.sConsultaBD("select Simges from Version")))
        msPathEsc = Path.GetDirectoryName(asBD) & "\" & mdrEscenario("PathEscenario").ToString
        If Right(msPathEsc, 1) <> "\" Then msPathEsc &= "\"
        ArchivoAportaciones = mdrEscenario("ArchAport").ToString
        Return ""
    End Function

    ''' <summary>
    ''' Lee los elementos del escenario y los indicadores de alarma; de ellos salen los recuentos
    ''' y la traducción de códigos a NumUser.
    ''' </summary>
    Friend Sub leeTauxEscElem()
        mdtElem = mCL.LeerTabla("TAuxEscElem", -1, "CodTipoElem, NumUser")
        mdtIndic = mCL.leerTipoEnTAuxEscElem(100)
        mNumUser.Clear()
        For Each r As DataRow In mdtElem.Rows
            mNumUser(CInt(r("CodElemento"))) = CInt(mCEsc.RevisaDato(r("NumUser"), False))
        Next
    End Sub

    ''' <summary>
    ''' simges.dat: versión, modelo, escenario y modelo que pide los datos (entre comillas); año
    ''' inicial, número de años, mes inicial y NumUser del nudo final; indicadores de resultados
    ''' (IndEco, IndResul, IndGraf, IndBal, IndObj); archivos de aportaciones y de resultados;
    ''' archivos de salida de ArchivosSimulacion; número de nudos, de embalses y de los demás
    ''' elementos; un bloque por tipo de elemento y las etiquetas CODELEMENTOS.
    ''' </summary>
    Private Sub escribeDatGen()
        Dim drArch As DataRow = filaDe("ArchivosSimulacion", -1, mdrEscenario("NomEscenario").ToString)
        Dim lsModelo As String = IIf(paraGescal, "GESCAL", IIf(paraSimrisk, "SIMRISK", "SIMGES"))

        ' ISO-8859-1, como los demás archivos de datos de los modelos.
        Using sw As New StreamWriter(msPathEsc & "simges.dat", False, System.Text.Encoding.GetEncoding(28591))
            sw.NewLine = vbCrLf
            sw.WriteLine(cCom("V " & version.ToString("0.0##", CultureInfo.InvariantCulture)))
            sw.WriteLine(cCom(mdrEscenario("NomModelo").ToString))
            sw.WriteLine(cCom(mdrEscenario("NomEscenario").ToString))
            sw.WriteLine(cCom(lsModelo))
            sw.WriteLine(mdrEscenario("Agnio1") & " " & mdrEscenario("NumAgnios") & " " & valor(drArch("MesInicial")) & " " &
                         numUserDe(mdrEscenario("CodNudoFinal")))
            sw.WriteLine(campos(drArch, "IndEco", "IndResul", "IndGraf", "IndBal", "IndObj"))
            sw.WriteLine(cCom(ArchivoAportaciones) & " " & cCom(mdrEscenario("ArchResul").ToString))
            Dim lsArchs As String = ""
            For Each lsCampo As String In {"ArchFis", "ArchEco", "ArchEva", "ArchCost", "ArchAnu", "ArchRes", "ArchIGR", "ArchBal", "ArchObj"}
                lsArchs &= cCom(drArch(lsCampo).ToString) & " "
            Next
            sw.WriteLine(lsArchs.TrimEnd)
            sw.WriteLine(NumNudos & " " & NumEmbalses & " " & NumElems)

            sw.Write(bloqueNudos())
            sw.Write(bloqueEmbalses())
            sw.Write(bloqueAportaciones())
            sw.Write(bloqueDemandas())
            sw.Write(bloque("TOMAS", elementos(40, 40), "TomaDemanda",
                            {"gtDotAnual", "gtNPrioridad", "pCoefConsumo", "pCoefRetorno", "pElemRetorno", "pCotaToma", "gtIndAlarma", "gtQAnualMensual"}, {210}))
            For liTipo As Integer = 50 To 54
                sw.Write(bloqueConducciones(liTipo))
            Next
            sw.Write(bloqueBombeos())
            sw.Write(bloqueRecargas())
            sw.Write(bloque("CENTRALES", elementos(80, 80), "CentralHidro",
                            {"pQMax", "pQMinTurb", "pCoefEnergia", "pCMinTurb", "pCodEmbalsePie", "PSBCBC", "gtNPrioridad", "gtIndAlarma"}, {211}))
            sw.Write(bloqueRetornos())
            sw.Write(bloqueAcuiferos())
            sw.Write(bloqueIndicadores())
            sw.WriteLine(dame_texto_CodElementos())
            sw.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Escribe el archivo de aportaciones (Escenario.ArchAport) cuando el escenario toma las
    ''' series de la base de datos (DatosAportacionesSimGes 1 o 2): cabecera de tres líneas, número
    ''' de columnas, línea de títulos (TAuxArchivos.Titulo) y una línea por mes, de octubre de
    ''' Agnio1 en adelante, con año, mes y una columna por aportación. Con 3 las series son las del
    ''' archivo del usuario, que solo debe existir. Devuelve False si falla; el motivo queda en
    ''' msInfoEstado.
    ''' </summary>
    Friend Function EscribeAportaciones(ByVal asBD As String, ByVal aiEscenario As Integer) As Boolean
        Dim lsArch As String = msPathEsc & ArchivoAportaciones
        Try
            If mdtElem Is Nothing Then leeTauxEscElem()
            If modoAportaciones() = 3 Then
                If File.Exists(lsArch) Then Return True
                msInfoEstado &= String.Format(mCEsc.msg(4003), lsArch) & vbCrLf
                Return False
            End If

            Dim laFilas() As DataRow = elementos(20, 20)
            Dim liAgnio1 As Integer = CInt(mdrEscenario("Agnio1"))
            Dim liNumAgnios As Integer = CInt(mdrEscenario("NumAgnios"))
            Dim laSeries(laFilas.Length - 1)() As Double
            Dim lsTitulos As String = ""
            ' Primero se leen todas las series: una aportación con FuenteDatos 3 toma la suya del
            ' archivo que se va a escribir.
            For i As Integer = 0 To laFilas.Length - 1
                Dim liCod As Integer = CInt(laFilas(i)("CodElemento"))
                Select Case CInt(Val(filaDe("Aportacion", liCod, laFilas(i)("NomElem").ToString)("FuenteDatos").ToString))
                    Case 1
                        laSeries(i) = mCL.leeTAuxMensual(liNumAgnios, 202, liCod)
                    Case 2
                        laSeries(i) = mCL.leeTAuxMensual(liNumAgnios, 202, liCod, liAgnio1)
                    Case Else
                        Dim liCol As Integer = columnaArchivo(liCod, 202)
                        If Not File.Exists(lsArch) Then Throw New Exception(String.Format(mCEsc.msg(4003), lsArch))
                        If liCol < 1 Then Throw New Exception(String.Format(mCEsc.msg(4004), laFilas(i)("NomElem"), liCol))
                        laSeries(i) = mCL.leeArchAp(ArchivoAportaciones, liNumAgnios, 202, liCol, liAgnio1)
                End Select
                lsTitulos &= vbTab & mCL.leeValidaNombreArchivo(liCod)
            Next

            Using sw As New StreamWriter(lsArch, False, System.Text.Encoding.GetEncoding(28591))
                sw.NewLine = vbCrLf
                sw.WriteLine(cCom("APORTACIONES"))
                sw.WriteLine(cCom(mdrEscenario("NomModelo").ToString))
                sw.WriteLine(cCom(mdrEscenario("NomEscenario").ToString))
                sw.WriteLine(laFilas.Length)
                ' La línea de títulos empieza con un separador: los lectores cuentan tres campos
                ' antes del título de la primera columna.
                sw.WriteLine(vbTab & "AÑO" & vbTab & "MES" & lsTitulos)
                For liMes As Integer = 0 To liNumAgnios * 12 - 1
                    sw.Write((liAgnio1 + (liMes + 9) \ 12) & vbTab & MESES(liMes Mod 12))
                    For i As Integer = 0 To laFilas.Length - 1
                        sw.Write(vbTab & mCEsc.Formato(laSeries(i)(liMes)))
                    Next
                    sw.WriteLine()
                Next
                sw.Close()
            End Using
        Catch ex As Exception
            msInfoEstado &= ex.Message & vbCrLf
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Columna de la serie del elemento en el archivo de aportaciones: la de TAuxArchivos cuando
    ''' el archivo es del usuario (DatosAportacionesSimGes 3) o para otro tipo de dato; si no, el
    ''' orden de la aportación en el archivo que escribe EscribeAportaciones.
    ''' </summary>
    Friend Function ColAport(ByVal aiCodElem As Integer, ByVal aiTipo As Integer) As Integer
        If aiTipo = 202 AndAlso modoAportaciones() <> 3 Then
            If mdtElem Is Nothing Then leeTauxEscElem()
            Return Array.FindIndex(elementos(20, 20), Function(r) CInt(r("CodElemento")) = aiCodElem) + 1
        End If
        Return columnaArchivo(aiCodElem, aiTipo)
    End Function

    Private Function columnaArchivo(ByVal aiCodElem As Integer, ByVal aiTipo As Integer) As Integer
        Return CInt(Val(mCL.sConsultaBD("SELECT Columna FROM TAuxArchivos WHERE CodDato=" & aiCodElem &
                                        " AND CodEscenario=" & mCL.Escenario & " AND TipoDato=" & aiTipo)))
    End Function

    Private Function modoAportaciones() As Integer
        Return CInt(Val(mdrEscenario("DatosAportacionesSimGes").ToString))
    End Function

    ''' <summary>
    ''' Comprueba que el escenario no supera los límites de elementos: los de la licencia del
    ''' módulo o, sin ella, los de la versión de evaluación.
    ''' </summary>
    Friend Function compruebaLicencia(ByVal asModulo As String) As Boolean
        If mLic.Ver(asModulo) Then mLic.Limites.conlicencia()
        Return Not mLic.compruebaExcedeLimites(NumEmbalses, NumDem, cuenta(50, 50), cuenta(51, 51), cuenta(52, 52),
                                               NumApo, cuenta(110, 117), cuenta(80, 80), cuenta(70, 70))
    End Function

    ''' <summary>
    ''' Tipo, código y NumUser de cada elemento escrito, en el orden de los bloques: una línea por
    ''' dato, separados por tabuladores, entre etiquetas CODELEMENTOS.
    ''' </summary>
    Friend Function dame_texto_CodElementos() As String
        Dim laFilas = mdtElem.Select("", "CodTipoElem, NumUser").Where(Function(r) TIPOS.Contains(CInt(r("CodTipoElem")))).ToArray
        Return "<CODELEMENTOS>" & vbCrLf &
            String.Join(vbTab, laFilas.Select(Function(r) r("CodTipoElem").ToString)) & vbCrLf &
            String.Join(vbTab, laFilas.Select(Function(r) r("CodElemento").ToString)) & vbCrLf &
            String.Join(vbTab, laFilas.Select(Function(r) mCEsc.RevisaDato(r("NumUser"), False).ToString)) & vbCrLf &
            "</CODELEMENTOS>"
    End Function

#End Region

#Region "Recuentos"

    Friend WriteOnly Property FormateaDecimales() As Integer
        Set(ByVal value As Integer)
            ' Un número negativo fija los decimales por defecto de clsFunciones.Formato.
            mCEsc.Formato(0, -value)
        End Set
    End Property
    Friend ReadOnly Property NumNudos() As Integer
        Get
            Return cuenta(10, 12)
        End Get
    End Property
    Friend ReadOnly Property NumEmbalses() As Integer
        Get
            Return cuenta(12, 12)
        End Get
    End Property
    Friend ReadOnly Property NumApo() As Integer
        Get
            Return cuenta(20, 20)
        End Get
    End Property
    Friend ReadOnly Property NumCond() As Integer
        Get
            Return cuenta(50, 54)
        End Get
    End Property
    Friend ReadOnly Property NumDem() As Integer
        Get
            Return cuenta(30, 30)
        End Get
    End Property
    Friend ReadOnly Property NumRet() As Integer
        Get
            Return cuenta(90, 90)
        End Get
    End Property
    ''' <summary>Elementos escritos que no son nudos ni embalses.</summary>
    Friend ReadOnly Property NumElems() As Integer
        Get
            Return mdtElem.Rows.Cast(Of DataRow).Count(Function(r) CInt(r("CodTipoElem")) >= 20 AndAlso TIPOS.Contains(CInt(r("CodTipoElem"))))
        End Get
    End Property

#End Region

#Region "Bloques para OPTIGES (DATGEN.OPT)"

    Friend Function OTEmbalses() As String
        Return bloqueEmbalses()
    End Function
    Friend Function OTAportaciones() As String
        Return bloqueAportaciones()
    End Function
    ''' <summary>0: todas las conducciones; 1, 2 y 3: las de tipo 1, 2 y 3.</summary>
    Friend Function OTConducciones(ByVal aiTipo As Integer) As String
        Return bloqueConducciones(IIf(aiTipo = 0, 0, 49 + aiTipo))
    End Function
    Friend Function OTDemandas() As String
        Return bloqueDemandas()
    End Function
    Friend Function OTRetornos() As String
        Return bloqueRetornos()
    End Function
    Friend Function OTRecargas() As String
        Return bloqueRecargas()
    End Function
    Friend Function OTAcuiferos() As String
        Return bloqueAcuiferos()
    End Function
    Friend Function OTBombeos() As String
        Return bloqueBombeos()
    End Function

#End Region

#Region "Bloques por tipo de elemento (SIMGES u OPTIGES según paraOptiges)"

    Private Function bloqueNudos() As String
        Return bloque("NUDOS", elementos(10, 12), "", {}, {}, AddressOf tipoNudo)
    End Function
    Private Function tipoNudo(ByVal ar As DataRow) As String
        Return ar("CodTipoElem").ToString & vbCrLf
    End Function

    Private Function bloqueEmbalses() As String
        If paraOptiges Then
            Return bloque("EMBALSES", elementos(12, 12), "Embalses",
                          {"aVInicial", "gtNPrioridad", "pCodAcuifInfilt", "pAccElemInfilt", "pInfCoefA", "pInfCoefB", "pInfCoefC"},
                          {101, 103, 121}, AddressOf geometriaEmbalse)
        End If
        Return bloque("EMBALSES", elementos(12, 12), "Embalses",
                      {"aVInicial", "pQMaxSueltas", "pNVertidos", "gtNPrioridad", "CTApoHMA", "pCodAcuifInfilt", "pAccElemInfilt",
                       "pInfCoefA", "pInfCoefB", "pInfCoefC"},
                      {101, 102, 103, 121}, AddressOf geometriaEmbalse)
    End Function
    ''' <summary>Número de puntos de la curva y una línea volumen, superficie, cota por punto.</summary>
    Private Function geometriaEmbalse(ByVal ar As DataRow) As String
        Dim dt As DataTable = mCL.LeerTabla("TAuxGeomEmb", CInt(ar("CodElemento")), "pVolumen, pSuperficie, pCota")
        Dim ls As String = dt.Rows.Count & vbCrLf
        For Each r As DataRow In dt.Rows
            ls &= campos(r, "pVolumen", "pSuperficie", "pCota") & vbCrLf
        Next
        Return ls
    End Function

    ''' <summary>
    ''' Para SIMGES, la fuente de datos y la columna de la serie en el archivo de aportaciones;
    ''' para OPTIGES, el archivo de la serie (TAuxArchivos.Titulo).
    ''' </summary>
    Private Function bloqueAportaciones() As String
        Return bloque("APORTACIONES", elementos(20, 20), "Aportacion", {"FuenteDatos"}, {}, AddressOf serieAportacion)
    End Function
    Private Function serieAportacion(ByVal ar As DataRow) As String
        Dim liCod As Integer = CInt(ar("CodElemento"))
        If paraOptiges Then
            Return cCom(mCL.sConsultaBD("select Titulo from TAuxArchivos where CodEscenario=" & mCL.Escenario &
                                        " and CodDato=" & liCod & " and TipoDato=202")) & vbCrLf
        End If
        Return ColAport(liCod, 202) & vbCrLf
    End Function

    Private Function bloqueDemandas() As String
        Dim laGarantias() As String = {"aGFM", "aGFAFM", "aGFAFA", "aGC1A", "aGC2A", "aGC10A", "aGCUm", "aGCU10a"}
        If paraOptiges Then
            Return bloque("DEMANDAS", elementos(30, 30), "DemandaCons",
                          laGarantias.Concat({"OP_N1", "OP_N2", "OP_N3", "OP_ElemRetorno", "OP_CoefRetorno", "OP_NPrioridad",
                                              "OP_NpriBom", "OP_NivDemBom"}).ToArray, {214})
        End If
        Return bloque("DEMANDAS", elementos(30, 30), "DemandaCons",
                      laGarantias.Concat({"pAcuBombeo", "pAccElemBombeo", "pParContBombeo", "gtQMaxBombeo", "gtValUmbPC",
                                          "pAcuRecarga", "pAccElemRecarga", "gtCodDTM", "gtIndAlarma"}).ToArray, {214})
    End Function

    ''' <summary>aiTipo 50 a 54: las conducciones de ese tipo; 0: todas, con los campos comunes.</summary>
    Private Function bloqueConducciones(ByVal aiTipo As Integer) As String
        Dim lsEtiqueta As String = "CONDUCCIONES" & IIf(aiTipo = 0, "", " TIPO " & (aiTipo - 49))
        Dim laFilas() As DataRow = IIf(aiTipo = 0, elementos(50, 54), elementos(aiTipo, aiTipo))
        If paraOptiges Then
            Return bloque(lsEtiqueta, laFilas, "Conducciones",
                          {"gtPriQMin", "aNivelFallo", "gtIndCosteFlujo", "OP_N1", "OP_N2", "OP_N3"}, {208, 209, 220})
        End If
        Select Case aiTipo
            Case 50
                Return bloque(lsEtiqueta, laFilas, "Conducciones",
                              {"gtPriQMin", "aNivelFallo", "gtIndCosteFlujo", "gtCosteFlujo", "gtVMaxAnual", "gtIndAlarma", "gtAccIndA"},
                              {208, 209, 220})
            Case 51
                Return bloque(lsEtiqueta, laFilas, "Conducciones",
                              {"gtPriQMin", "aNivelFallo", "pCodAcuifInfilt", "pAccElemInfilt", "pInfCoefA", "pInfCoefB", "pInfCoefC"},
                              {208, 209})
            Case 52
                Return bloque(lsEtiqueta, laFilas, "Conducciones",
                              {"gtPriQMin", "aNivelFallo", "pCodAcuifInfilt", "pAccElemInfilt", "pParControl", "coefRepConAcu",
                               "pCotaEntrada", "pCotaSalida"},
                              {208, 209})
            Case Else
                Return bloque(lsEtiqueta, laFilas, "Conducciones", {"gtPriQMin", "aNivelFallo"}, {208, 209})
        End Select
    End Function

    Private Function bloqueBombeos() As String
        If paraOptiges Then
            Return bloque("BOMBEOS", elementos(60, 60), "BombeosAdic",
                          {"gtQMaxBombeo", "gtNPrioridad", "gtValUmbPC", "pAccElemBombeo", "pParContBombeo", "OP_NivDem"}, {})
        End If
        Return bloque("BOMBEOS", elementos(60, 60), "BombeosAdic",
                      {"gtQMaxBombeo", "gtNPrioridad", "gtNivelSumMax", "gtValUmbPC", "pAccElemBombeo", "pParContBombeo"}, {})
    End Function

    Private Function bloqueRecargas() As String
        Return bloque("RECARGAS", elementos(70, 70), "RecargaArtif", {"QMaxRecarga", "AccElemRecarga"}, {})
    End Function

    Private Function bloqueRetornos() As String
        Return bloque("RETORNOS", elementos(90, 90), "", {}, {})
    End Function

    ''' <summary>
    ''' Tras los datos de Acuiferos y las series de caudal aforado, recarga y alfa de evaporación,
    ''' una línea con el tipo de acuífero; para SIMGES además el número de acciones elementales, de
    ''' parámetros de control y de autovalores y, si los hay, autovalores, estado inicial y matriz
    ''' de paso.
    ''' </summary>
    Private Function bloqueAcuiferos() As String
        If paraOptiges Then
            Return bloque("ACUIFEROS", elementos(110, 117), "Acuiferos", {"aVInicial", "pAlfa", "gtValUmbPC", "gtContBombeos"},
                          {212, 213, 215}, AddressOf tipoNudo)
        End If
        Return bloque("ACUIFEROS", elementos(110, 117), "Acuiferos",
                      {"aVInicial", "pAlfa", "gtValUmbPC", "gtContBombeos", "AlfaRio", "VolA_3n", "VolB_3n",
                       "cS_rect", "Tx_rect", "Ty_rect", "Lx_rect", "Ly_rect"},
                      {212, 213, 215}, AddressOf autovaloresAcuifero)
    End Function
    Private Function autovaloresAcuifero(ByVal ar As DataRow) As String
        Dim liCod As Integer = CInt(ar("CodElemento"))
        Dim dtAcc As DataTable = mCL.LeerTabla("TAuxAccElem", -1, "CODAcElem", "CodAcu=" & liCod)
        Dim dtPar As DataTable = mCL.LeerTabla("TAuxParCont", -1, "CodParCont", "CodAcu=" & liCod)
        Dim dtAuto As DataTable = mCL.LeerTabla("AcuifAutovalores", liCod, "IndiceAutovalor")
        Dim ls As String = tipoNudo(ar) & dtAcc.Rows.Count & " " & dtPar.Rows.Count & " " & dtAuto.Rows.Count & vbCrLf
        If dtAuto.Rows.Count > 0 Then
            ls &= String.Join(" ", dtAuto.Rows.Cast(Of DataRow).Select(Function(r) valor(r("Valor")))) & vbCrLf
            Dim dtIni As DataTable = mCL.LeerTabla("AcuifEstadoInicial", liCod, "IndiceAutovalor")
            ls &= String.Join(" ", dtIni.Rows.Cast(Of DataRow).Select(Function(r) valor(r("Valor")))) & vbCrLf
            ' Una línea por acción elemental (Indice2 0) y luego por parámetro de control (1).
            Dim dtMat As DataTable = mCL.LeerTabla("AcuifMatrizdePaso", liCod, "Indice2, CODAcElem, IndiceAutoValor")
            For Each grupo In dtMat.Rows.Cast(Of DataRow).GroupBy(Function(r) r("Indice2").ToString & " " & r("CODAcElem").ToString)
                ls &= String.Join(" ", grupo.Select(Function(r) valor(r("Valor")))) & vbCrLf
            Next
        End If
        Return ls
    End Function

    ''' <summary>
    ''' Por indicador: nombre; orden, tipo de elemento, tipo de curva, tipo de acción y meses de
    ''' aportación; número de elementos que mide y sus NumUser; número de puntos de la curva y una
    ''' línea mes, volumen, coeficiente por punto.
    ''' </summary>
    Private Function bloqueIndicadores() As String
        Dim sb As New Text.StringBuilder
        sb.Append("[INDICADORES ALARMA]" & vbCrLf)
        sb.Append(mdtIndic.Rows.Count.ToString & vbCrLf)
        For Each r As DataRow In mdtIndic.Rows
            Dim liCod As Integer = CInt(r("CodElemento"))
            sb.Append(cCom(r("gtNombre").ToString) & vbCrLf)
            sb.Append(indicadorDe(liCod) & " " & campos(r, "tipoElemento", "tipoCurva", "tipoAccion", "mesesAportacion") & vbCrLf)
            Dim dt As DataTable = mCL.LeerTabla("TAuxIAEmbalses", liCod)
            sb.Append(String.Join(" ", {dt.Rows.Count.ToString}.Concat(dt.Rows.Cast(Of DataRow).Select(Function(e) numUserDe(e("gtCodEmbalse")).ToString))) & vbCrLf)
            dt = mCL.LeerTabla("TAuxIAVolCoef", liCod, "gtMes, orden")
            sb.Append(dt.Rows.Count.ToString & vbCrLf)
            For Each rv As DataRow In dt.Rows
                sb.Append(campos(rv, "gtMes", "gtVolumen", "gtCoeficiente") & vbCrLf)
            Next
        Next
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Bloque de un tipo de elemento: la etiqueta entre corchetes, el número de elementos y, por
    ''' elemento, su nombre entre comillas; una línea con su NumUser, el de los nudos que une y
    ''' los campos de su fila en asTabla; una línea por serie mensual de TAuxMensualMedio (de
    ''' octubre a septiembre) y lo que añada aExtra.
    ''' </summary>
    Private Function bloque(ByVal asEtiqueta As String, ByVal aFilas() As DataRow, ByVal asTabla As String, ByVal asCampos() As String,
                            ByVal aiSeries() As Integer, Optional ByVal aExtra As Func(Of DataRow, String) = Nothing) As String
        Dim sb As New Text.StringBuilder
        sb.Append("[" & asEtiqueta & "]" & vbCrLf)
        If Not (paraOptiges AndAlso OTVersion < 3) Then sb.Append(aFilas.Length.ToString & vbCrLf)
        For Each r As DataRow In aFilas
            Dim liCod As Integer = CInt(r("CodElemento"))
            Dim liTipo As Integer = CInt(r("CodTipoElem"))
            sb.Append(cCom(r("NomElem").ToString) & vbCrLf)
            sb.Append(mCEsc.RevisaDato(r("NumUser"), False))
            ' Nudos que une: origen en tomas, conducciones, bombeos, recargas y centrales;
            ' destino en estos y en aportaciones y retornos.
            If liTipo = 40 OrElse (liTipo >= 50 AndAlso liTipo <= 80) Then sb.Append(" " & numUserDe(r("NudoOrigen")))
            If liTipo = 20 OrElse liTipo = 90 OrElse (liTipo >= 40 AndAlso liTipo <= 80) Then sb.Append(" " & numUserDe(r("NudoDestino")))
            If asTabla <> "" Then sb.Append(" " & campos(filaDe(asTabla, liCod, r("NomElem").ToString), asCampos))
            sb.Append(vbCrLf)
            For Each liSerie As Integer In aiSeries
                sb.Append(mensual(liCod, liSerie) & vbCrLf)
            Next
            If aExtra IsNot Nothing Then sb.Append(aExtra(r))
        Next
        Return sb.ToString
    End Function

#End Region

#Region "Auxiliares"

    Private Function elementos(ByVal aiTipoIni As Integer, ByVal aiTipoFin As Integer) As DataRow()
        Return mdtElem.Select("CodTipoElem>=" & aiTipoIni & " AND CodTipoElem<=" & aiTipoFin, "CodTipoElem, NumUser")
    End Function

    Private Function cuenta(ByVal aiTipoIni As Integer, ByVal aiTipoFin As Integer) As Integer
        Return elementos(aiTipoIni, aiTipoFin).Length
    End Function

    ''' <summary>La fila del elemento en la tabla; si falta, un error que nombra tabla y elemento.</summary>
    Private Function filaDe(ByVal asTabla As String, ByVal aiCodElem As Integer, ByVal asNombre As String) As DataRow
        Dim dt As DataTable = mCL.LeerTabla(asTabla, aiCodElem)
        If dt.Rows.Count = 0 Then Throw New Exception(String.Format(mCEsc.msg(4005), asTabla, asNombre))
        Return dt.Rows(0)
    End Function

    ''' <summary>NumUser del elemento de código aCod; -1 si no hay elemento.</summary>
    Private Function numUserDe(ByVal aCod As Object) As Integer
        Dim liCod As Integer = CInt(mCEsc.RevisaDato(aCod, False))
        If liCod > 0 AndAlso mNumUser.ContainsKey(liCod) Then Return mNumUser(liCod)
        Return -1
    End Function

    ''' <summary>Orden (desde 1) del indicador de alarma de código aCod; 0 si no hay indicador.</summary>
    Private Function indicadorDe(ByVal aCod As Object) As Integer
        Dim liCod As Integer = CInt(mCEsc.RevisaDato(aCod, False))
        For i As Integer = 0 To mdtIndic.Rows.Count - 1
            If CInt(mdtIndic.Rows(i)("CodElemento")) = liCod Then Return i + 1
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Los campos de la fila separados por espacios. Los que guardan el código de otro elemento
    ''' van como su NumUser y el indicador de alarma como su orden.
    ''' </summary>
    Private Function campos(ByVal ar As DataRow, ByVal ParamArray asCampos() As String) As String
        Dim ls As New List(Of String)
        For Each lsCampo As String In asCampos
            If CAMPOS_ELEMENTO.Contains(lsCampo) Then
                ls.Add(numUserDe(ar(lsCampo)).ToString)
            ElseIf lsCampo = "gtIndAlarma" Then
                ls.Add(indicadorDe(ar(lsCampo)).ToString)
            Else
                ls.Add(valor(ar(lsCampo)))
            End If
        Next
        Return String.Join(" ", ls)
    End Function

    ''' <summary>Un dato escalar: los lógicos como 1 o 0, los reales con punto decimal y un dato
    ''' nulo como -1 (sin dato).</summary>
    Private Function valor(ByVal aDato As Object) As String
        If aDato Is Nothing OrElse IsDBNull(aDato) Then Return "-1"
        If TypeOf aDato Is Boolean Then Return IIf(CBool(aDato), "1", "0")
        If TypeOf aDato Is Single OrElse TypeOf aDato Is Double OrElse TypeOf aDato Is Decimal Then
            Return CSng(aDato).ToString(CultureInfo.InvariantCulture)
        End If
        Return aDato.ToString
    End Function

    ''' <summary>Los doce valores de la serie del elemento en TAuxMensualMedio, de octubre a
    ''' septiembre, con los decimales de FormateaDecimales; un mes sin dato vale 0.</summary>
    Private Function mensual(ByVal aiCodElem As Integer, ByVal aiTipoDato As Integer) As String
        Dim dt As DataTable = mCL.LeerTabla("TAuxMensualMedio", aiCodElem, "", "TipoDato=" & aiTipoDato)
        Dim ls As New List(Of String)
        For Each liMes As Integer In MESES
            Dim laFila() As DataRow = dt.Select("Mes=" & liMes)
            ls.Add(mCEsc.Formato(If(laFila.Length > 0, CDbl(mCEsc.RevisaDato(laFila(0)("Valor"), False)), 0)))
        Next
        Return String.Join(" ", ls)
    End Function

#End Region

#Region "IDisposable Support"
    Private disposedValue As Boolean = False        ' Para detectar llamadas redundantes

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' Cierra la base de datos y restaura el idioma del sistema
                If mCL IsNot Nothing Then mCL.CerrarBDA()
                My.Application.ChangeCulture(OriginalCulture)
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' Visual Basic agrega este código para implementar correctamente el modelo descartable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' No cambie este código.  Ponga el código de limpieza en Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
