' Exports one scenario from a database into the text input files of a catchment rainfall-runoff
' model. EscribeEvalHid is the entry point and calls everything else in a fixed order. IniciaDatos
' opens the database through ClaseLectura and sets the version, scenario code and scenario folder
' fields. The other writers depend on those fields, so they must run after it. The label template
' and the input series files are checked next, and then the model data file, Apo_Archivos.inp and
' the configuration file are written. Messages build up in msInfoEstado and are returned to the
' caller. The constructor forces en-US culture so that numbers are written and parsed with a dot
' decimal separator, and Dispose restores the caller's culture.
Imports System.IO
Imports System.Linq

Public Class EscrituraEvalHid
    Implements IDisposable

    ''' <summary>
    ''' Replaced by a new instance on every IniciaDatos call, so each export reads through its own
    ''' connection.
    ''' </summary>
    Friend mCL As ClaseLectura        '   Clase manipulante de la BD de Aquatool
    Private mbInfoEstado As Boolean = False
    Private msInfoEstado As String = "" '   Informacion adicional de AbreBDA
    ''' <summary>
    ''' Taken here and again in the constructor before the culture is switched, so Dispose restores
    ''' the culture that was active when the object was built.
    ''' </summary>
    Private originalculture As String = My.Application.Culture.Name
    Private mnVersiBD As Single         '   Version de Bd de Aquatool de la que se exporta

    Private mnVersiEVH As Single  '   Version del modelo EvalHid
    ''' <summary>
    ''' Scenario code that IniciaDatos stores and the SQL in ColAport, TextoFechas and IniciaDatos
    ''' filters on as CodEscenario.
    ''' </summary>
    Private Escenario As Integer
    ''' <summary>
    ''' After IniciaDatos this always ends in a backslash, because every output and input file name
    ''' is appended to it directly.
    ''' </summary>
    Private msPathEsc As String
    ''' <summary>
    ''' Element lists that escribeArchModelos loads with type codes 25, 20 and 110, which that
    ''' method writes out as catchments, drainage points and aquifers.
    ''' </summary>
    Private mdtCcas, mDTApInt, mDTAcu As DataTable

    Public Sub New()
        originalculture = My.Application.Culture.Name
        ' String concatenation and CSng both use the current culture, so every number in the
        ' exported files depends on this switch.
        My.Application.ChangeCulture("en-US")
    End Sub
#Region " IDisposable Support "
    Private disposedValue As Boolean = False        ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The flag makes a second Dispose a no-op, so the culture is restored only once.
        If Not Me.disposedValue Then
            If disposing Then
                ' The culture is restored only on an explicit Dispose, because no finalizer is
                ' declared.
                My.Application.ChangeCulture(originalculture)
            End If

        End If
        Me.disposedValue = True
    End Sub

    ' Visual Basic agrega este código para implementar correctamente el modelo Desechable (Disposable). 
    Public Sub Dispose() Implements IDisposable.Dispose
        ' No cambiar este código. Coloque el código de limpieza en el método anterior Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Escribe los ficheros de configuacion de evalHid
    ''' </summary>
    ''' <param name="asBD">Base de datos de Aquatool</param>
    ''' <param name="aiEscenario">Codigo de escenario</param>
    ''' <remarks></remarks>
    ''' 
    Public Function EscribeEvalHid(ByVal asBD As String, ByVal aiEscenario As Integer) As String
        ' Any failure in the chain, including an Archivos row missing for a CodArchivo, ends up in
        ' the Catch, where the exception text is put in front of the messages already collected.
        Try
            Dim lsError = IniciaDatos(asBD, aiEscenario)
            If lsError <> "" Then
                Throw New Exception(lsError)
            End If
            ' IniciaDatos returns its error as a value instead of appending it, so messages start
            ' empty only from this point on.
            msInfoEstado = String.Empty
            ' The Archivos rows are keyed by CodArchivo and used by role: 1 is the configuration
            ' file, 2 the model data file, and 3 and 5 the input series that are checked.
            Dim dtArchivos As DataTable = mCL.LeerTabla("Archivos", -1, "CodArchivo", "")
            If Not CompruebaEtiquetas() Then Throw New Exception(My.Resources.Ehd_FaltaEtiquetas)
            If Not CompruebaArchivosInputEvalHid(dtArchivos) Then Throw New Exception(My.Resources.Ehd_ArchivoEntrada)
            ' The steps are chained so that a failed write stops the later ones, and a False
            ' result becomes an exception caught below.
            If Not escribeArchModelos(dtArchivos.Select("CodArchivo=2")(0).Item("Nombre").ToString) Then Throw New Exception(My.Resources.EVH_Err_archModelos & ":")
            If Not escribeArchArchivos(dtArchivos) Then Throw New Exception(My.Resources.EVH_Err_archModelos)
            If Not escribeArchConfig(dtArchivos.Select("CodArchivo=1")(0).Item("Nombre").ToString) Then Throw New Exception(My.Resources.EVH_Err_archModelos)

        Catch ex As Exception
            msInfoEstado = ex.Message.ToString & vbCrLf & msInfoEstado & vbCrLf
        End Try
        ' An empty return means every file was written. Otherwise the text lists the failures.
        Return msInfoEstado.Trim(vbCr)
    End Function

    ''' <summary>
    ''' Returns an empty string on success or the error text, and leaves mCL, mnVersiBD, mnVersiEVH,
    ''' Escenario and msPathEsc set for the writers.
    ''' </summary>
    Private Function IniciaDatos(ByVal asBD As String, ByVal aiEscenario As Integer) As String

        mCL = New ClaseLectura(asBD, aiEscenario)
        If Not mCL.AbrirBDA Then Return My.Resources.Err_BD_Aquatool & asBD

        '   Version de la BDA
        mnVersiBD = CSng(mCL.sConsultaBD("select BaseDatos from Version"))
        ' Database versions below 6.0 are rejected before anything is read or written.
        If mnVersiBD < 6.0F Then
            Dim lsError As String = My.Resources.Ehd_VersionAqt
            MsgBox(lsError)
            Return "Error " & lsError
        End If

        ' The version stored for CodModelo 9 is what escribeArchConfig writes in the VERSION
        ' block.
        mnVersiEVH = CSng(mCL.sConsultaBD("Select " & _
                        "Version from Modelos where CodModelo=9"))
        Escenario = aiEscenario
        ' The scenario folder is relative to the database file. For example, D:\Proy\cuenca.mdb
        ' with PathEscenario "Esc1" gives D:\Proy\Esc1\.
        msPathEsc = Path.GetDirectoryName(asBD) & "\" & mCL.sConsultaBD("Select " & _
                    "PathEscenario from Escenario where  CodEscenario=" & Escenario)
        If Right(msPathEsc, 1) <> "\" Then msPathEsc = msPathEsc & "\"
        Return ""
    End Function

    ''' <summary>
    ''' Writes the catchment, drainage point and aquifer description file. It returns False without
    ''' writing when the scenario does not enable the simulation or the dates cannot be derived.
    ''' </summary>
    Private Function escribeArchModelos(ByVal asArchivo As String) As Boolean

        'Escritura del archivo de Modelos
        Dim dtEscenario As DataTable = mCL.LeerTabla("Escenario", -1, "", "")
        ' Only the first Escenario row is consulted, for this flag and for the dates passed to
        ' TextoFechas.
        If Not dtEscenario.Rows(0)("SimulaEvalHid") Then
            msInfoEstado &= My.Resources.EVH_Err_No & vbCrLf
            Return False
        End If

        'Obtengo el nombre de los elementos
        mDTAcu = mCL.leerTipoEnTAuxEscElem(110, -1)
        mDTApInt = mCL.leerTipoEnTAuxEscElem(20, -1)
        mdtCcas = mCL.leerTipoEnTAuxEscElem(25, -1)

        ' necesitamos hacer un "join" de la columna de NudoDestino de mTDCcas:
        Dim nudosDesaguePpl As New List(Of Int32)
        ' Maps each aquifer code to the elemental-action codes of the catchments that drain into
        ' it. It is filled in the catchment loop and drives the ACUIFEROS section.
        Dim lConexiones As New Dictionary(Of Int32, List(Of Int32))

        ' False overwrites any existing file, and the system ANSI code page is used.
        Using objWrite As New StreamWriter(msPathEsc & asArchivo, False, Text.Encoding.Default)
            objWrite.WriteLine("<APORTACION_AQT>")
            Dim lsErrorFechas As String = TextoFechas(dtEscenario.Rows(0))
            ' TextoFechas signals failure with an empty string and has already recorded the
            ' reason. Leaving the Using closes the file with only the opening tag written.
            If lsErrorFechas.Equals(String.Empty) Then Return False
            objWrite.WriteLine(lsErrorFechas)
            objWrite.WriteLine("<CUENCAS>")
            objWrite.WriteLine("<N_CUENCAS>" & mdtCcas.Rows.Count & "</N_CUENCAS>")

            For Each lFila As DataRow In mdtCcas.Rows
                Dim liCodCca As Integer = CInt(lFila.Item("CodElemento"))
                nudosDesaguePpl.Add(CInt(lFila.Item("NudoDestino")))
                objWrite.WriteLine("<CUENCA>")
                objWrite.WriteLine("<CODIGO_CUENCA>" & liCodCca & "</CODIGO_CUENCA>")
                objWrite.WriteLine("<NOMBRE_CUENCA>""" & lFila.Item("NomElem") & """</NOMBRE_CUENCA>")
                Dim lDATCca As DataTable = mCL.LeerTabla("EHDCuenca", liCodCca, "", "")
                ' Each catchment's settings come from the first EHDCuenca row for its code.
                objWrite.WriteLine("<SUPERFICIE_CUENCA>" & lDATCca.Rows(0).Item("Superficie") & "</SUPERFICIE_CUENCA>")
                ' Codes 620, 621 and 622 select the input column for each series. ColAport gives 0
                ' when no column is recorded.
                objWrite.WriteLine("<COL_PRECIP>" & ColAport(liCodCca, 620) & "</COL_PRECIP>")
                objWrite.WriteLine("<COL_EVAPO>" & ColAport(liCodCca, 621) & "</COL_EVAPO>")
                objWrite.WriteLine("<COL_TEMP>" & ColAport(liCodCca, 622) & "</COL_TEMP>")
                objWrite.WriteLine("<AJ_PRECIP>" & lDATCca.Rows(0).Item("AjustPre") & "</AJ_PRECIP>")
                objWrite.WriteLine("<AJ_ETP>" & lDATCca.Rows(0).Item("AjustETP") & "</AJ_ETP>")
                objWrite.WriteLine("<AJ_TEMP>" & lDATCca.Rows(0).Item("AjustTem") & "</AJ_TEMP>")
                ' Only the literal text "False" gives 0. A True value or a null, whose text is
                ' empty, gives 1.
                objWrite.WriteLine("<RES_PARCIALES>" & If(lDATCca.Rows(0).Item("ResultParciales").ToString = "False", 0, 1) & "</RES_PARCIALES>")
                Dim liTiModelo As Integer = CInt(lDATCca.Rows(0).Item("TipoModeloCca"))
                objWrite.WriteLine("<TIPO_MODELO_CUENCA>" & liTiModelo & "</TIPO_MODELO_CUENCA>")
                ' Parameters are taken as a block of 100 codes per model type and state variables
                ' as a block of 10. For example, model type 2 reads CodPar 200 to 299 and CodVar
                ' 20 to 29.
                objWrite.WriteLine("<PARAMETROS_CUENCA>" & CadValoresParam(liCodCca, liTiModelo, "EHDParametros", "CodPar", 100) & _
                                    "</PARAMETROS_CUENCA>")
                objWrite.WriteLine("<COND_INI_VAR_ESTADO>" & CadValoresParam(liCodCca, liTiModelo, "EHDVarEstado", "CodVar", 10) & _
                                    "</COND_INI_VAR_ESTADO>")
                objWrite.WriteLine("<COD_DESAGUE_SUP>" & lFila.Item("NudoDestino") & "</COD_DESAGUE_SUP>")
                ' A blank or -1 aquifer comes back as 0, which means no connection.
                Dim liACuDes As Integer = AcuDestino(lDATCca)
                objWrite.WriteLine("<COD_ACUIF_DESAGUE>" & liACuDes & "</COD_ACUIF_DESAGUE>")
                Dim liACceDest As Integer = AccElemDestino(lDATCca)
                objWrite.WriteLine("<COD_ACCION_ELEMENTAL>" & liACceDest & "</COD_ACCION_ELEMENTAL>")
                ' Only positive aquifer codes are recorded. The action code kept with them may be
                ' zero or negative.
                If liACuDes > 0 Then
                    If Not lConexiones.ContainsKey(liACuDes) Then
                        lConexiones.Add(liACuDes, New List(Of Int32))
                    End If
                    lConexiones(liACuDes).Add(liACceDest)
                End If
                Dim liTiModNieve As Integer = CInt(RevisaDato(lDATCca.Rows(0).Item("TipoModeloNieve")))
                ' Snow models are stored as 21 and up. The written type is the value minus 20, and
                ' the parameters are looked up with the value minus 14. For example, 21 gives type
                ' 1 and CodPar 700 to 799, and 22 gives type 2 and 800 to 899, which matches the
                ' 701 and 801 starts in escribeArchConfig.
                If liTiModNieve > 20 Then
                    objWrite.WriteLine("<TIPO_MODELO_NIEVE>" & (liTiModNieve - 20) & "</TIPO_MODELO_NIEVE>")
                    objWrite.WriteLine("<PARAMETROS_NIEVE>" & CadValoresParam(liCodCca, (liTiModNieve - 14), "EHDParametros", "CodPar", 100) & _
                                        "</PARAMETROS_NIEVE>")
                    objWrite.WriteLine("<COND_INI_VAR_ESTADO_NIEVE>" & CadValoresParam(liCodCca, (liTiModNieve - 14), "EHDVarEstado", "CodVar", 10) & _
                                        "</COND_INI_VAR_ESTADO_NIEVE>")
                End If
                objWrite.WriteLine("</CUENCA>")
            Next
            objWrite.WriteLine("</CUENCAS>")
            objWrite.WriteLine("<PUNTOS_DESAGUE>")
            ' The count is the number of distinct catchment outlets. A block is written for each
            ' element in mDTApInt whose code is among those outlets.
            objWrite.WriteLine("<N_PTOS_DESAGUE>" & nudosDesaguePpl.Distinct().Count() & "</N_PTOS_DESAGUE>")
            If mDTApInt.Rows.Count > 0 Then
                For Each lFila2 As DataRow In mDTApInt.Rows
                    If nudosDesaguePpl.Contains(CInt(lFila2.Item("CodElemento"))) Then
                        objWrite.WriteLine("<PTO_DESAGUE>")
                        objWrite.WriteLine("<COD_PTO_DESAGUE>" & lFila2.Item("CodElemento") & "</COD_PTO_DESAGUE>")
                        objWrite.WriteLine("<NOMBRE_PTO_DESAGUE>""" & lFila2.Item("NomElem") & """</NOMBRE_PTO_DESAGUE>")
                        objWrite.WriteLine("</PTO_DESAGUE>")
                    End If
                Next
            End If
            objWrite.WriteLine("</PUNTOS_DESAGUE>")
            ' Read once here and filtered for each aquifer and action pair below.
            Dim dtAccElem As DataTable = mCL.LeerTabla("TAuxAccElem", -1, "", "")

            'Escribo acuiferos
            objWrite.WriteLine("<ACUIFEROS>")

            ' One ACUIFERO block is written per aquifer and distinct action pair. For example,
            ' aquifer 5 reached with actions 3, 3 and 0 counts as 2.
            Dim lNAcuiferosDondeConectamos As Integer = lConexiones.Sum(Function(kvp) kvp.Value.Distinct().Count())
            objWrite.WriteLine("<N_ACUIFEROS>" & lNAcuiferosDondeConectamos & "</N_ACUIFEROS>")
            For Each acui As KeyValuePair(Of Integer, List(Of Integer)) In lConexiones
                Dim nombreAcui As DataRow() = mDTAcu.Select("CodElemento = " & acui.Key)
                ' Aquifers with no name row in mDTAcu get no blocks.
                If nombreAcui.Length > 0 Then

                    Dim lsNomAcui As String = nombreAcui(0).Item("NomElem")
                    Dim lAccElemsPpl As New List(Of Integer)
                    ' Removes duplicates while keeping the order in which each action code first
                    ' appeared.
                    For Each liAcceElem In acui.Value
                        If Not lAccElemsPpl.Contains(liAcceElem) Then lAccElemsPpl.Add(liAcceElem)
                    Next
                    For Each liAccElem In lAccElemsPpl
                        objWrite.WriteLine("<ACUIFERO>")
                        objWrite.WriteLine("<CODIGO_ACUIFERO>" & acui.Key & "</CODIGO_ACUIFERO>")
                        objWrite.WriteLine("<NOMBRE_ACUIFERO>""" & lsNomAcui & """</NOMBRE_ACUIFERO>")
                        ' Positive codes are elemental actions that must match both the action and
                        ' the aquifer in TAuxAccElem. With no match, the block holds only the
                        ' aquifer code and name.
                        If liAccElem > 0 Then
                            For Each ltACCEL As DataRow In dtAccElem.Select("CODAcElem =" & liAccElem & " and CodAcu =" & acui.Key)
                                objWrite.WriteLine("<COD_ACCION_ELEMENTAL>" & liAccElem & "</COD_ACCION_ELEMENTAL>")
                                objWrite.WriteLine("<NOM_ACCION_ELEMENTAL>""" & ltACCEL.Item("NOMBRE") & """</NOM_ACCION_ELEMENTAL>")
                            Next
                        Else
                            ' Zero and negative codes are looked up in mDTApInt with the sign
                            ' removed. For example, -12 is found as CodElemento 12.
                            For Each ltACCEL As DataRow In mDTApInt.Select("CodElemento =" & liAccElem * -1)
                                objWrite.WriteLine("<COD_ACCION_ELEMENTAL>" & liAccElem & "</COD_ACCION_ELEMENTAL>")
                                objWrite.WriteLine("<NOM_ACCION_ELEMENTAL>""" & ltACCEL.Item("NomElem") & """</NOM_ACCION_ELEMENTAL>")
                            Next
                        End If
                        objWrite.WriteLine("</ACUIFERO>")
                    Next

                End If
            Next
            objWrite.WriteLine("</ACUIFEROS>")
            'Información fija
            objWrite.WriteLine("<INFORMACION>")
            objWrite.WriteLine("<TEMEZ>")
            objWrite.WriteLine("<PARAMETROS>Hmax, C, Imax, alfa</PARAMETROS>")
            objWrite.WriteLine("<VE>Ho, Vi</VE>")
            objWrite.WriteLine("</TEMEZ>")
            objWrite.WriteLine("<SAC>")
            objWrite.WriteLine("<PARAMETROS>uztwm, uzfwm, uzk, pctim, adimp, riva, zperc, rexp, lztwm, lzfsm, lfzpm, lzsk, lzpk, pfree, side, saved, dt</PARAMETROS>")
            objWrite.WriteLine("<VE>uztwc, uzfwc, lztwc, lzfsc, lzfpc, adim</VE>")
            objWrite.WriteLine("</SAC>")
            objWrite.WriteLine("<HBV>")
            objWrite.WriteLine("<PARAMETROS>beta, FC, PWP, Lmax, k0, k1, k2, kperc</PARAMETROS>")
            objWrite.WriteLine("<VE>Ho, S1, S2</VE>")
            objWrite.WriteLine("</HBV>")
            objWrite.WriteLine("<GR2M>")
            objWrite.WriteLine("<PARAMETROS>X1, X2</PARAMETROS>")
            objWrite.WriteLine("<VE>S0, R0</VE>")
            objWrite.WriteLine("</GR2M>")
            objWrite.WriteLine("<GR4J>")
            objWrite.WriteLine("<PARAMETROS>X1, X2, X3, X4</PARAMETROS>")
            objWrite.WriteLine("<VE>S0, R0</VE>")
            objWrite.WriteLine("</GR4J>")
            objWrite.WriteLine("<AWBM>")
            objWrite.WriteLine("<PARAMETROS>Cave, Bfi, Kb, A1, A2, A3</PARAMETROS>")
            objWrite.WriteLine("<VE>V1, V2, V3, Vacu</VE>")
            objWrite.WriteLine("</AWBM>")
            objWrite.WriteLine("<Nieve1>")
            objWrite.WriteLine("<PARAMETROS>Tt, DD</PARAMETROS>")
            objWrite.WriteLine("<VE>No</VE>")
            objWrite.WriteLine("</Nieve1>")
            objWrite.WriteLine("<Nieve2>")
            objWrite.WriteLine("<PARAMETROS>An, Bp, Ocr, Tcp1, Tcp2, Tcr</PARAMETROS>")
            objWrite.WriteLine("<VE>Ho, O</VE>")
            objWrite.WriteLine("</Nieve2>")
            objWrite.WriteLine("</INFORMACION>")
            objWrite.WriteLine("</APORTACION_AQT>")
            objWrite.Close()
        End Using
        Return True
    End Function


    ''' <summary>
    ''' Writes Apo_Archivos.inp, which pairs each file role with its name from the Archivos table.
    ''' </summary>
    Private Function escribeArchArchivos(ByVal DT_Archivos As DataTable) As Boolean

        Dim lsNomArchs() As String = {"RUTA_ESCENARIO", _
                                     "ARCHIVO_CONFIGURACION", _
                                     "ARCHIVO_DATOS_MODELO", _
                                     "ARCHIVO_PRECIPITACION", _
                                     "ARCHIVO_TEMPERATURA", _
                                     "ARCHIVO_ETP", _
                                     "ARCHIVO_RES_PARCIALES", _
                                     "ARCHIVO_RES_ACUMULADOS", _
                                     "ARCHIVO_RES_APORTACIONES", _
                                     "ARCHIVO_RES_INFILTRACIONES"}

        '   Archivo apo_archiovos.inp
        Try
            Using objWrite As New StreamWriter(msPathEsc & "Apo_Archivos.inp", False, Text.Encoding.Default)
                ' Index 0 of lsNomArchs is skipped, so tag i holds the file whose CodArchivo is i.
                For i As Integer = 1 To 9
                    objWrite.WriteLine("<" & lsNomArchs(i) & ">")
                    ' Role 7 always gets the fixed name EvalHid.info, whatever the table holds.
                    If i = 7 Then
                        objWrite.WriteLine("""EvalHid.info""")
                    Else
                        objWrite.WriteLine("""" _
                                           & DT_Archivos.Select("CodArchivo=" & i)(0).Item("Nombre").ToString _
                                           & """")
                    End If
                    objWrite.WriteLine("<\" & lsNomArchs(i) & ">")

                Next
                objWrite.Close()
            End Using
        Catch ex As Exception
            ' A failure here, such as a missing CodArchivo row, adds no message. The caller adds
            ' its own resource text.
            Return False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Writes the configuration file: the model version, the surface and volume unit factor, and
    ''' the unit-conversion factors for each model type's parameters.
    ''' </summary>
    Private Function escribeArchConfig(ByVal asArchivo As String) As Boolean
        Try
            Using objWrite As New StreamWriter(msPathEsc & asArchivo, False, Text.Encoding.Default)
                objWrite.WriteLine("<APO_AQT>")
                objWrite.WriteLine("<VERSION>")
                objWrite.WriteLine(mnVersiEVH)
                Dim dtUnidades = mCL.LeerTabla("EHDUnidades", -1, "CodPar", "")
                ' The EHDUnidades row with CodPar 0 holds the surface and volume factor.
                objWrite.WriteLine("<UNIDADES_SUPERFICIE_VOLUMEN>" & vbCrLf _
                                   & dtUnidades.Select("CodPar=0")(0).Item("Factor") _
                                   & vbCrLf & _
                                   "</UNIDADES_SUPERFICIE_VOLUMEN>")

                objWrite.WriteLine("<CAMBIOS_UNIDADES_PARAMETROS>")
                Dim lsNom() As String = {"<CU_TEMEZ>", _
                                         "<CU_SAC>", _
                                         "<CU_HBV>", _
                                         "<CU_Nieve1>", _
                                         "<CU_Nieve2>", _
                                         "<CU_GR4J>", _
                                         "<CU_GR2M>", _
                                         "<CU_AWBM>"}
                ' Each entry is the first CodPar of a model's block and pairs with lsNom and
                ' liNumPar by position.
                Dim liPriTipo() As Integer = {101, 201, 301, 701, 801, 401, 501, 601}
                Dim liNumPar() As Integer = {4, 17, 8, 2, 6, 2, 4, 6}
                For i = 0 To 7
                    objWrite.WriteLine(lsNom(i))
                    ' Takes the first liNumPar(i) rows whose CodPar is at least the block start,
                    ' so the result depends on the rows being in CodPar order. For example, SAC
                    ' uses the 17 rows from 201 onward.
                    Dim dRows = dtUnidades.Select("CodPar>=" & liPriTipo(i).ToString)
                    Dim lscad As String = ""

                    ' If fewer rows exist, the index error is caught below and reported as a
                    ' message.
                    For j = 0 To liNumPar(i) - 1
                        lscad &= dRows(j).Item("Factor") & " "
                    Next

                    objWrite.WriteLine(lscad)

                Next

            End Using
        Catch ex As Exception
            msInfoEstado &= ex.Message.ToString & vbCrLf
            Return False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Copies the label template from the application folder into the scenario folder only when the
    ''' file is absent, so an existing copy is never overwritten.
    ''' </summary>
    Private Function CompruebaEtiquetas() As Boolean
        Try
            ' Dir returns an empty string when no file matches.
            If Dir(msPathEsc & "Apo_etiquetas.inp") = "" Then
                File.Copy(My.Application.Info.DirectoryPath & "\" & "Apo_etiquetas.inp", _
                          msPathEsc & "Apo_etiquetas.inp")
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function CompruebaArchivosInputEvalHid(ByVal dtArchivos As DataTable) As Boolean
        Dim lbExisteTodo As Boolean = True
        ' Checks the files for CodArchivo 3 and 5 and skips 4. Every missing file is reported,
        ' rather than stopping at the first.
        For liTipo As Integer = 3 To 5
            If liTipo <> 4 Then
                Dim lsArch As String = dtArchivos.Select("CodArchivo=" & liTipo)(0).Item("Nombre").ToString
                If Not File.Exists(Path.Combine(msPathEsc, lsArch)) Then
                    msInfoEstado &= String.Format(My.Resources.Ehd_FaltaArchivo, lsArch) & vbCrLf
                    lbExisteTodo = False
                End If
            End If
        Next
        Return lbExisteTodo
    End Function
    ''' <summary>
    ''' Returns the input column recorded for an element and data type. The result is 0 when the
    ''' query text is not numeric or the query fails.
    ''' </summary>
    Private Function ColAport(ByVal aCodElem As Integer, Optional ByVal aTipo As Integer = 202) As Integer

        '       columna donde se cuela el PRECIPITACION
        Dim lsSQL As String = "SELECT Columna FROM TAuxArchivos WHERE CodDato =" & aCodElem & " AND CodEscenario=" & Escenario
        lsSQL &= " AND TipoDato=" & aTipo
        Try
            Return CInt(Val(mCL.sConsultaBD(lsSQL)))
        Catch
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Joins the Valor of every row whose code lies in the range from aTipoModelo times coefParam
    ''' up to, but not including, the next multiple, ordered by asOrden. Each value is followed by a
    ''' space, and no rows gives an empty string.
    ''' </summary>
    Private Function CadValoresParam(ByVal aCodElem As Integer, ByVal aTipoModelo As Integer, ByVal asTabla As String,
                                            ByVal asOrden As String, ByVal coefParam As Integer) As String

        Dim adtTabla As DataTable = mCL.LeerTabla(asTabla, aCodElem, asOrden,
                            asOrden & ">=" & aTipoModelo * coefParam & " and " & asOrden & "<" _
                            & (aTipoModelo + 1) * coefParam)
        Dim lsCad As String = ""
        For Each adRow As DataRow In adtTabla.Rows
            lsCad &= adRow("Valor") & " "
        Next
        Return lsCad
    End Function


    ''' <summary>
    ''' Returns text that the caller converts to Integer. A blank or -1 value becomes "0".
    ''' </summary>
    Private Function AcuDestino(ByVal adt As DataTable) As String
        Return CInt(RevisaDato(adt.Rows(0).Item("AcuDest"))).ToString()
    End Function
    Private Function AccElemDestino(ByVal adt As DataTable) As String
        Return CInt(RevisaDato(adt.Rows(0).Item("AcuDestAE"))).ToString()
    End Function

    ''' <summary>
    ''' Builds the FECHAS block from the header of the series file CodArchivo 3 and the scenario
    ''' dates. It returns an empty string, with a message added, when the file cannot be read or the
    ''' period does not fit.
    ''' </summary>
    Private Function TextoFechas(ByVal adtEsce As DataRow) As String

        Dim lsTextoFecha As String = "<FECHAS>"
        'Obtenigo archivo de aportaciones(3)
        Dim dtArchivos As DataTable = mCL.dtConsultaBD("select * from Archivos where CodEscenario=" & Escenario)
        Dim lsArchAport As String = msPathEsc & dtArchivos.Select("CodArchivo=3")(0).Item("Nombre").ToString
        Dim liNumTotIndica As Integer = 0
        Dim liNumTotColumnas As Integer = 0
        ' The date format is the number of leading date columns: 3 means day, month and year, 2
        ' means month and year, and anything else means year only.
        Dim liFormatoFecha As Integer = 3
        Dim liNumFechas As Integer = 999999999
        Dim liAnyoIni As Integer = 0
        Dim liMesIni As Integer = 1
        Dim liDiaIni As Integer = 1
        Dim liFechaIni As Integer = 0

        'Lo recorro abriéndolo
        Dim lasColumn() As String = {}
        Try
            Using srLect As StreamReader = File.OpenText(lsArchAport)
                Dim lbFin As Boolean = False
                ' The loop ends when ReadLine returns Nothing and the Trim call on it throws. Any
                ' other error inside the loop also ends the reading.
                While Not lbFin
                    Try
                        Dim lsData As String = srLect.ReadLine.Trim(" "c).Trim(vbTab)
                        Select Case lsData
                            ' Each header tag is followed by a line with its value: the series
                            ' count for NUMEROSERIES and the total column count for CONFIGTABLA.
                            Case "<NUMEROSERIES>"
                                liNumTotIndica = CInt(Val(srLect.ReadLine.Trim(" "c).Trim(vbTab)))
                            Case "<CONFIGTABLA>"
                                liNumTotColumnas = CInt(Val(srLect.ReadLine.Trim(" "c).Trim(vbTab)))
                            Case "<SERIES>"
                                lsData = srLect.ReadLine.Trim(" "c).Trim(vbTab)
                                ' The first data row is split on tabs, and on spaces if that gives
                                ' fewer tokens than the declared columns.
                                lasColumn = lsData.Split(vbTab)
                                If lasColumn.Length < liNumTotColumnas Then
                                    lasColumn = lsData.Split(" "c)
                                End If
                                lsData = srLect.ReadToEnd
                                ' The rest of the file is split on carriage returns, and one is
                                ' added for the first row already read. For example, 3 more lines
                                ' give 4 periods.
                                Dim lasFechas As String() = lsData.Trim(vbLf).Trim(vbCr).Split(vbCr)
                                liNumFechas = lasFechas.Length + 1

                        End Select
                    Catch
                        'Si llego al final
                        lbFin = True
                    End Try
                End While
            End Using

            ' For example, 5 columns and 2 series give format 3. A first row of "1 10 1990" then
            ' gives liFechaIni 19901001.
            liFormatoFecha = liNumTotColumnas - liNumTotIndica
            If lasColumn.Length < liNumTotColumnas Then
                msInfoEstado &= My.Resources.Ehd_columnasPrecip & vbCrLf
                Return String.Empty

            End If
            Select Case liFormatoFecha
                Case 3
                    liAnyoIni = CInt(Val(lasColumn(2)))
                    liMesIni = CInt(Val(lasColumn(1)))
                    liDiaIni = CInt(Val(lasColumn(0)))
                    liFechaIni = liAnyoIni * 10000 + liMesIni * 100 + liDiaIni
                Case 2
                    liAnyoIni = CInt(Val(lasColumn(1)))
                    liMesIni = CInt(Val(lasColumn(0)))
                    liFechaIni = liAnyoIni * 10000 + liMesIni * 100
                Case Else
                    liAnyoIni = CInt(Val(lasColumn(0)))
                    liFechaIni = liAnyoIni * 10000
            End Select
        Catch ex As Exception
            msInfoEstado &= ex.Message & vbCrLf
            Return String.Empty
        End Try

        lsTextoFecha &= vbCrLf & "<FORMATO_FECHA>" & liFormatoFecha & "</FORMATO_FECHA>"
        lsTextoFecha &= vbCrLf & "<FECHA_INI>"
        Dim ldFecIni As Date = IIf(IsDBNull(adtEsce.Item("EHDFechaIni")), Now, adtEsce.Item("EHDFechaIni"))
        ' If the file gave no year it is still 0, and this constructor throws;
        ' EscribeEvalHid catches the exception.
        Dim ldFecIniArch As Date = New Date(liAnyoIni, liMesIni, liDiaIni)
        ' The scenario start is truncated to the file's precision before comparing, so the file
        ' must not start after the scenario. For example, in format 2 a file starting 10/1990
        ' rejects a scenario starting March 1990.
        Dim lidfecIni As Integer = ldFecIni.Year * 10000
        If liFormatoFecha > 1 Then lidfecIni += ldFecIni.Month * 100
        If liFormatoFecha > 2 Then lidfecIni += ldFecIni.Day
        If liFechaIni > lidfecIni Then
            msInfoEstado &= String.Format(My.Resources.Ehd_fechaIni, ldFecIniArch) & vbCrLf
            Return String.Empty
        End If
        Select Case liFormatoFecha
            Case 1 : lsTextoFecha &= (ldFecIni.Year)
            Case 2 : lsTextoFecha &= (ldFecIni.Month & vbTab & ldFecIni.Year)
            Case 3 : lsTextoFecha &= (ldFecIni.Day & vbTab & ldFecIni.Month & vbTab & ldFecIni.Year)
        End Select
        lsTextoFecha &= "</FECHA_INI>"

        lsTextoFecha &= vbCrLf & "<N_PERIOD>"
        Dim ldFecFin As Date = IIf(IsDBNull(adtEsce.Item("EHDFechaFin")), Now, adtEsce.Item("EHDFechaFin"))
        Dim liNumFechas2 As Integer
        Dim liPtoIni As Integer '   Posicion respecto al inicio de las aportaciones del inicio del elemento
        '           en la salida de aquatool
        If (ldFecFin - ldFecIni).TotalDays < 0 Then
            msInfoEstado &= My.Resources.Ehd_fechaIniPostFinal & vbCrLf
            Return String.Empty
        End If

        ' The period count and the offset of the scenario start from the file start are both
        ' measured in the file's time unit. For example, monthly from October 1990 to September
        ' 1991 gives 11 + 1 = 12.
        If liFormatoFecha = 1 Then
            liNumFechas2 = DateDiff(DateInterval.Year, ldFecIni, ldFecFin)    '   El num de años de (fin-ini)
            liPtoIni = DateDiff(DateInterval.Year, ldFecIniArch, ldFecIni)
        End If

        If liFormatoFecha = 2 Then
            liNumFechas2 = DateDiff(DateInterval.Month, ldFecIni, ldFecFin) + 1 '   Num de meses (fin-ini)
            liPtoIni = DateDiff(DateInterval.Month, ldFecIniArch, ldFecIni)
        End If

        If liFormatoFecha = 3 Then
            liNumFechas2 = (ldFecFin - ldFecIni).TotalDays + 1 ' Dias (fin-ini)
            liPtoIni = (ldFecIni - ldFecIniArch).TotalDays ' Dias posteriores arch entrada
        End If

        If liNumFechas2 = 0 Then
            msInfoEstado &= My.Resources.Ehd_periodo & vbCrLf
            Return String.Empty
        ElseIf liNumFechas2 > liNumFechas - liPtoIni Then
            msInfoEstado &= My.Resources.Ehd_fechaFinal & vbCrLf
            Return String.Empty
        End If

        lsTextoFecha &= liNumFechas2 & "</N_PERIOD>"
        ' For example, format 3 with EHDAcumula 1 gives 3, and EHDAcumula 3 gives 1. Results below
        ' 1 are raised to 1.
        Dim liAcumula As Integer = liFormatoFecha - adtEsce.Item("EHDAcumula") + 1
        If liAcumula < 1 Then liAcumula = 1
        lsTextoFecha &= vbCrLf & "<ACUMULA>" & liAcumula & "</ACUMULA>"
        lsTextoFecha &= vbCrLf & "</FECHAS>"
        Return lsTextoFecha
    End Function
    ''' <summary>
    ''' Returns 0 for an empty or null value, and for "-1" unless pruebaMenos1 is False. Otherwise
    ''' it returns the value's text, which callers convert with CInt.
    ''' </summary>
    Private Function RevisaDato(ByVal aDato As Object, Optional ByVal pruebaMenos1 As Boolean = True) As Object

        '       Idea de programacion no procedimental
        Dim liElecTReIn As String = aDato.ToString
        If liElecTReIn = "" Then
            Return 0
        ElseIf liElecTReIn = "-1" And pruebaMenos1 Then
            Return 0
        Else
            Return liElecTReIn
        End If

    End Function
End Class
