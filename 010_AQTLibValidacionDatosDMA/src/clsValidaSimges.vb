' Checks the elements of one scenario of a water-resources model, read through a ClaseLectura, and
' collects a growing text of warnings and errors. Elemento sends a single element to the check for
' its CodTipoElem. Escenario runs Elemento over every element, then checks node connections and
' looks for repeated user numbers. Every check reports through RevisaError, which appends to
' msMsgErr and raises pInfoErr to the worst severity seen, while msElem supplies the element name
' for each line. Nothing in the class clears msMsgErr or pInfoErr, so results pile up for the
' object's whole life.
Option Explicit On
Imports System.Data.OleDb

Friend Class clsValidaSimges
    ''' <summary>
    ''' Supplies the message texts (MSG) and the range tests Entre2 and DTEntre2 used throughout.
    ''' </summary>
    Private mCF As New clsFunciones
    ''' <summary>
    ''' Data access for the scenario; it is set only by the constructor, so every check needs a
    ''' ClaseLectura passed to New.
    ''' </summary>
    Private mCL As ClaseLectura
    ''' <summary>
    ''' Highest severity recorded so far; RevisaError only ever raises it, and text appended
    ''' straight to msMsgErr does not change it.
    ''' </summary>
    Friend pInfoErr As TipoResultadoRevision = TipoResultadoRevision.SinErrores
    ''' <summary>
    ''' Accumulated report text; it is never cleared here, so each element check returns its header
    ''' followed by every message gathered so far.
    ''' </summary>
    Private msMsgErr As String
    ''' <summary>
    ''' Element name that RevisaError writes before each message; callers set it before running
    ''' checks.
    ''' </summary>
    Friend msElem As String = ""
    Friend pModelo As eModelos = eModelos.SimGes
    ''' <summary>
    ''' Selects the SimGes-only checks; it is set to False whenever pModelo is OPTIGES and nothing
    ''' here sets it back to True.
    ''' </summary>
    Private mbEsSG As Boolean = True
    ''' <summary>
    ''' Text of the contributions file, read at most once per object; the flag below marks a
    ''' successful read, so a failed read is retried by the next contribution.
    ''' </summary>
    Private ContenidoArchivoAportaciones As String
    Private ContenidoArchivoAportacionesLeido As Boolean = False

#Region "validacion"
    '////////////
    'devuelve msg ... metodo que devuelve los valores validados
    'METODO PUBLICO
    Friend Function Elemento(ByVal agfCodSig As Integer, ByVal adrElem As DataRow) As String
        ' Element types 10 and 11 match the first Case but run no check, so they return an empty
        ' string.
        Elemento = ""
        ' Done here as well as in Escenario, so a direct call with the OPTIGES model also skips
        ' the SimGes-only checks.
        If pModelo = eModelos.OPTIGES Then mbEsSG = False
        Select Case adrElem("CodTipoElem")
            Case 10, 11 'embalse,embalse humedal
            Case 12
                Elemento = Embalse(agfCodSig)
            Case 20 'aportacion
                Elemento = Aportacion(agfCodSig, adrElem("NudoDestino"))
            Case 30 'demanda
                Elemento = Demanda(agfCodSig)
            Case 40 'toma
                Elemento = Toma(agfCodSig, adrElem("NudoOrigen"), adrElem("NudoDestino"))
            ' Types 50 to 54 are the five river reach kinds (T1 to T5); TramoRio gets the type so
            ' it can branch on it.
            Case 50 To 54
                Elemento = TramoRio(agfCodSig, adrElem("CodTipoElem"), adrElem("NudoOrigen"), adrElem("NudoDestino"))
            Case 60
                Elemento = Bombeo(agfCodSig, adrElem("NudoOrigen"), adrElem("NudoDestino"))
            Case 70
                Elemento = Recarga(agfCodSig, adrElem("NudoOrigen"), adrElem("NudoDestino"))
            Case 80
                Elemento = CentralHidro(agfCodSig, adrElem("NudoOrigen"), adrElem("NudoDestino"))
            Case 90
                Elemento = Retorno(agfCodSig, adrElem("NudoDestino"))
            Case 100
                Elemento = Alarma(agfCodSig)
            ' Types 110 to 117 are aquifer kinds; Acuifero uses the type to know how many control
            ' parameters to expect.
            Case 110 To 117
                Elemento = Acuifero(agfCodSig, adrElem("CodTipoElem"))
        End Select
    End Function

    'METODO PUBLICO
    Friend Function Escenario(ByVal adtElem As DataTable) As String
        ' With OPTIGES the per-element checks are skipped entirely, and only the node and
        ' duplicate-number checks below run.
        Dim lCodE As Long
        If pModelo = eModelos.OPTIGES Then mbEsSG = False
        If mbEsSG Then
            For Each ldrElem As DataRow In adtElem.Rows
                ' The return value is used only to spot MSG(1), which a check returns without
                ' logging anything when its data table lacks exactly one row; any other result is
                ' discarded, since the messages are already in msMsgErr.
                msElem = ldrElem("NomElem")
                'sin datos del elemento Elemento solo devuelve el texto: se anota aquí
                If Elemento(ldrElem("CodElemento"), ldrElem) = MSG(1) Then RevisaError(TipoResultadoRevision.ErroresFatales, 1)
            Next
        End If
        '
        ' revision de los nudos 
        Dim dtEmbalses As DataTable = mCL.leerTipoEnTAuxEscElem(10, -1) 'embalses +embalse humedal
        ' Each reservoir node must receive flow (error 43); a node with a non-zero NumUser must
        ' also release flow through some element (error 44).
        For Each dr As DataRow In dtEmbalses.Rows
            With dr
                msElem = .Item("NomElem")
                lCodE = .Item("CodElemento")
                If .Item("NumUser") <> 0 Then
                    If Not EsNudoOrigenFinal(lCodE, adtElem, True) Then RevisaError(TipoResultadoRevision.ErroresFatales, 44) 'no tiene desagues hacia el SIG
                End If
                If Not EsNudoOrigenFinal(lCodE, adtElem, False) Then RevisaError(TipoResultadoRevision.ErroresFatales, 43) 'no tiene entradas
            End With
        Next
        '-----------------------
        ' verifica que no se repiten entres nudos embalse,acuifero,todos los tramos de rio,toma de demanada
        If repiteNumUser(10) Then RevisaError(TipoResultadoRevision.ErroresFatales, 46, "nudos")

        ' From here on msElem still holds the last name set in the loop above, so these duplicate
        ' messages carry that name as their prefix.
        If mbEsSG And repiteNumUser(110) Then RevisaError(TipoResultadoRevision.ErroresFatales, 46, "acuíferos")
        If repiteNumUser(50) Then RevisaError(TipoResultadoRevision.ErroresFatales, 46, " tramos rio T1")
        If repiteNumUser(51) Then RevisaError(TipoResultadoRevision.ErroresFatales, 46, " tramos rio T2")
        If repiteNumUser(52) Then RevisaError(TipoResultadoRevision.ErroresFatales, 46, " tramos rio T3")
        If repiteNumUser(53) Then RevisaError(TipoResultadoRevision.ErroresFatales, 46, " tramos rio T4")
        If repiteNumUser(54) Then RevisaError(TipoResultadoRevision.ErroresFatales, 46, " tramos rio T5")
        If repiteNumUser(30) Then RevisaError(TipoResultadoRevision.ErroresFatales, 46, "Demandas")

        ' revision de las conexiones
        Dim dtDemandas As DataTable = mCL.leerTipoEnTAuxEscElem(30, -1) 'Demandas
        ' A demand that no intake (type 40) reaches only gets warning 45, not an error.
        For Each dr As DataRow In dtDemandas.Rows
            With dr
                msElem = .Item("NomElem")
                lCodE = .Item("CodElemento")
                If Not EsNudoOrigenFinal(lCodE, adtElem, False, True) Then
                    RevisaError(TipoResultadoRevision.Avisos, 45, .Item("NomElem"))
                End If
            End With
        Next

        ' verifica que no se repiten entres nudos embalse,acuifero,retorno,aportacion,demanda
        If repiteNumUser(90) Then RevisaError(TipoResultadoRevision.ErroresFatales, 46, " retornos")
        ' The repeated-number checks for recharge, pumping, hydro plants and alarm indicators run
        ' only for SimGes.
        If repiteNumUser(20) Then RevisaError(TipoResultadoRevision.ErroresFatales, 46, "aportaciones")

        If mbEsSG And repiteNumUser(70) Then RevisaError(TipoResultadoRevision.ErroresFatales, 46, " recarga")
        If mbEsSG And repiteNumUser(60) Then RevisaError(TipoResultadoRevision.ErroresFatales, 46, "bombeo")
        If mbEsSG And repiteNumUser(80) Then RevisaError(TipoResultadoRevision.ErroresFatales, 46, "centrales hidroelectricas")
        If mbEsSG And repiteNumUser(100) Then RevisaError(TipoResultadoRevision.ErroresFatales, 46, "indicadores de alarma")

        ' The full report for the whole object, including any text from earlier calls.
        Return msMsgErr
    End Function
#End Region
#Region "escenario"
    ''' <summary>
    ''' Checks one reservoir's record, its monthly level/area/volume table and its geometry curve;
    ''' returns MSG(11) plus the code and the report, or an empty string when nothing has been
    ''' logged.
    ''' </summary>
    Private Function Embalse(ByVal agfCodSIG As Integer) As String
        Dim ldtDatos As DataTable, iT As Integer
        Dim lAntVol As Double, lVol As Double, lTipoElem As Integer
        Dim lSup As Double, lAntSup As Double, lcota As Double, lAntCota As Double
        ldtDatos = mCL.LeerTabla("Embalses", agfCodSIG, "")
        ' Zero or several rows means the record is missing or repeated; MSG(1) is returned without
        ' logging, so that Escenario can log it.
        If ldtDatos.Rows.Count <> 1 Then Return MSG(1)

        With ldtDatos.Rows(0)
            If Val(.Item("aVInicial")) < 0 Then RevisaError(TipoResultadoRevision.FaltaDatos, 3)
            If mbEsSG Then
                If Val(.Item("pQMaxSueltas")) <= 0 Then RevisaError(TipoResultadoRevision.Avisos, 2)

                ' The spill destination pNVertidos must be a node element of type 10, 11 or 12;
                ' any other type, or an element that is not found, gives fatal error 4.
                lTipoElem = Val(mCL.sConsultaBD("select CodTipoElem from TAuxEscElem where CodElemento=" & .Item("pNVertidos"), False)) '.fG_TipoElem
                If Not lTipoElem = 10 And Not lTipoElem = 11 And Not lTipoElem = 12 Then RevisaError(TipoResultadoRevision.ErroresFatales, 4)
                ' pAccElemInfilt is passed without Val because CompruebaFiltracion takes it as
                ' Object.
                CompruebaFiltracion(Val(.Item("pInfCoefA")), Val(.Item("pInfCoefB")), Val(.Item("pInfCoefC")), Val(.Item("pCodAcuifInfilt")), .Item("pAccElemInfilt"))

            End If
        End With '_______________________________________________________
        ldtDatos = mCL.LeerTabla("TAuxMensualMedio", agfCodSIG, "Mes, TipoDato")
        'comprobar Cota inferior<=cota accidente<=cota inundacion <=cota_coronacion
        'de lo contrario es un fallo sin solución RevisaError sin FaltaDatos
        '-------------------------------
        Try
            ' The rows are ordered by Mes, TipoDato and hold four values per month, so month iT
            ' reads rows iT*4 to iT*4+3. For example, the third month (iT = 2) reads rows 8 to 11.
            ' Fewer than 48 rows throws, and the Catch then ends both loops and records an error.
            For iT = 0 To 11 '_____________ cotas y volumenes por Mes
                lcota = ldtDatos.Rows((iT * 4))("Valor")
                lSup = ldtDatos.Rows((iT * 4) + 1)("Valor")
                lVol = ldtDatos.Rows((iT * 4) + 2)("Valor")
                lAntVol = ldtDatos.Rows((iT * 4) + 3)("Valor")
                ' SimGes needs the month's first value ≥ second ≥ third, for example 120 ≥ 80 ≥
                ' 50; OPTIGES only compares the first with the third, because it does not use the
                ' area value.
                If mbEsSG Then
                    If lcota < lSup Or lSup < lVol Then RevisaError(TipoResultadoRevision.ErroresFatales, 9)
                ElseIf lcota < lVol Then
                    RevisaError(TipoResultadoRevision.ErroresFatales, 9)
                End If
                ' A negative value is logged as missing data; the area counts only in SimGes.
                If lcota < 0 Or (mbEsSG And lSup < 0) Or lVol < 0 Or lAntVol < 0 Then RevisaError(TipoResultadoRevision.FaltaDatos, 9)
            Next
            ' Sorted by volume, the curve should have areas (and, in SimGes, levels) that never
            ' decrease; for example areas 5, 8, 7 give warning 10 at the third row.
            ldtDatos = mCL.LeerTabla("TAuxGeomEmb", agfCodSIG, "pVolumen,pSuperficie,pCota")
            ' Starting the previous values at 0 means a negative first area or level also triggers
            ' warning 10.
            lSup = 0 : lcota = 0 : lAntSup = 0 : lAntCota = 0
            For iT = 0 To ldtDatos.Rows.Count - 1
                With ldtDatos.Rows(iT)
                    lSup = .Item("pSuperficie")
                    lcota = .Item("pCota")
                    If lSup < lAntSup Then RevisaError(TipoResultadoRevision.Avisos, 10)
                    If mbEsSG And lcota < lAntCota Then RevisaError(TipoResultadoRevision.Avisos, 10)
                    lAntSup = lSup : lAntCota = lcota
                End With
            Next
        Catch
            ' Any exception in either loop, such as a short monthly table, ends the geometry check
            ' and logs a single fatal error 0.
            RevisaError(TipoResultadoRevision.ErroresFatales, 0)
        End Try

        If Len(msMsgErr) > 0 Then
            Embalse = MSG(11) + CStr(agfCodSIG) + vbCrLf + _
                               "----------" + vbCrLf + msMsgErr
        Else
            Embalse = ""
        End If
    End Function

    ''' <summary>
    ''' Checks a contribution; only a FuenteDatos of 3 under SimGes leads to the file checks, and
    ''' every other case just returns the current report.
    ''' </summary>
    Private Function Aportacion(ByVal aGfCodSIG As Integer, ByVal anDest As Integer) As String
        Dim ldtDatos As DataTable
        Dim lrDat As DataRow
        ldtDatos = mCL.LeerTabla("Aportacion", aGfCodSIG, "")
        If ldtDatos.Rows.Count <> 1 Then Return MSG(1)

        lrDat = ldtDatos.Rows(0)
        If lrDat("FuenteDatos") = 3 Then
            If mbEsSG Then
                ' The file path comes from the Escenario table; if reading fails, the message
                ' includes that path, or "not found" when the query itself threw.
                If Not ContenidoArchivoAportacionesLeido Then
                    Dim NomArch As String = "not found"
                    Try
                        NomArch = mCL.sConsultaBD("select ArchAport from Escenario where Codescenario=" & mCL.Escenario, False)
                        ContenidoArchivoAportaciones = My.Computer.FileSystem.ReadAllText(NomArch)
                        ContenidoArchivoAportacionesLeido = True
                    Catch ex As Exception
                        msMsgErr &= vbCrLf & My.Resources.ErrSGArchApo & NomArch & vbCrLf
                    End Try
                End If
                ' The fourth line of the file gives the number of contribution columns, and the
                ' fifth holds the column titles.
                If ContenidoArchivoAportacionesLeido Then
                    Try
                        Dim Cont As String() = ContenidoArchivoAportaciones.Split(vbCrLf)
                        Dim totColApos As Integer = Val(Cont(3))
                        Dim nColApo As Integer = Val(mCL.sConsultaBD("select Columna from TAuxArchivos where TipoDato=202 and CodDato=" & aGfCodSIG & " and CodEscenario=" & mCL.Escenario, False))
                        ' The element's column number from TAuxArchivos must lie between 1 and the
                        ' file's column count, otherwise ErrColApo is logged with that number.
                        If mCF.Entre2(nColApo, 1, totColApos) Then
                            Dim titulo As String = mCL.sConsultaBD("select Titulo from TAuxArchivos where TipoDato=202 and CodDato=" & aGfCodSIG & " and CodEscenario=" & mCL.Escenario, False)
                            ' The title of column n is token n + 2 of the split header line, so
                            ' column 1 is token index 3 and the first three tokens come before the
                            ' titles.
                            Dim nombre As String = Cont(4).Split(" "c, vbTab)(nColApo + 2)
                            If nombre <> titulo Then
                                ' A title that differs from the file is overwritten in the
                                ' database with the file's name (single quotes doubled for SQL)
                                ' and only noted with ErrNomApo, so pInfoErr does not change.
                                mCL.EjecutaComando("update TAuxArchivos set Titulo='" & nombre.Replace("'", "''") & "' where TipoDato=202 and CodDato=" & aGfCodSIG & " and CodEscenario=" & mCL.Escenario)
                                msMsgErr &= vbCrLf & My.Resources.ErrNomApo
                            End If
                        Else
                            ' Appended directly, without RevisaError, so pInfoErr is not raised.
                            msMsgErr &= vbCrLf & My.Resources.ErrColApo & lrDat("NomElem") & " = " & nColApo & vbCrLf
                        End If
                    Catch ex As Exception
                        msMsgErr &= vbCrLf & My.Resources.ErrSGArchApo & vbCrLf
                    End Try

                End If
            End If
        End If
        lrDat = Nothing
        If Len(msMsgErr) > 0 Then
            Aportacion = MSG(12) + CStr(aGfCodSIG) + vbCrLf + _
                               "---------------------" + vbCrLf + msMsgErr
        Else
            Aportacion = ""
        End If
    End Function

    ''' <summary>
    ''' Checks a consumptive demand: its pumping and recharge links (SimGes only), six range fields
    ''' and the monthly series of data type 214.
    ''' </summary>
    Private Function Demanda(ByVal aGfCodSIG As Integer) As String
        Dim lrDat As DataRow
        Dim ldtDatos As DataTable
        Dim ldtMes As DataTable
        ldtDatos = mCL.LeerTabla("DemandaCons", aGfCodSIG, "")
        If ldtDatos.Rows.Count <> 1 Then Return MSG(1)
        lrDat = ldtDatos.Rows(0)
        If mbEsSG Then
            ' -1 and 0 both mean no pumping aquifer and skip the checks; values below -1 are
            ' missing data, and a positive aquifer needs an element and, when it has a control
            ' parameter, a pumping maximum of at least 0.
            If lrDat("pAcuBombeo") < -1 Then
                RevisaError(TipoResultadoRevision.FaltaDatos, 16)
            ElseIf lrDat("pAcuBombeo") > 0 Then
                If lrDat("pAccElemBombeo") < 0 Then RevisaError(TipoResultadoRevision.FaltaDatos, 14)
                ' comprobar si el contador de bombeo esta en la curva de caudal
                If lrDat("pParContBombeo") > 0 Then
                    If lrDat("gtQMaxBombeo") < 0 Then
                        RevisaError(TipoResultadoRevision.Avisos, 15)
                    End If
                End If
            End If

            ' Same rule as for pumping: -1 or 0 means no recharge, a value below -1 is missing
            ' data, and a positive aquifer needs a non-negative recharge element.
            If lrDat("pAcuRecarga") < -1 Then
                RevisaError(TipoResultadoRevision.FaltaDatos, 17)
            ElseIf lrDat("pAcuRecarga") > 0 AndAlso lrDat("pAccElemRecarga") < 0 Then
                RevisaError(TipoResultadoRevision.FaltaDatos, 6)
            End If
        End If
        ' The limits differ per field (100, 100, 100, 100, 200, 1000); any field outside its range
        ' gives the same warning 18.
        If Not mCF.Entre2(lrDat("aGFM"), 0, 100) Then RevisaError(TipoResultadoRevision.Avisos, 18)
        If Not mCF.Entre2(lrDat("aGFAFM"), 0, 100) Then RevisaError(TipoResultadoRevision.Avisos, 18)
        If Not mCF.Entre2(lrDat("aGFAFA"), 0, 100) Then RevisaError(TipoResultadoRevision.Avisos, 18)
        If Not mCF.Entre2(lrDat("aGC1A"), 0, 100) Then RevisaError(TipoResultadoRevision.Avisos, 18)
        If Not mCF.Entre2(lrDat("aGC2A"), 0, 200) Then RevisaError(TipoResultadoRevision.Avisos, 18)
        If Not mCF.Entre2(lrDat("aGC10A"), 0, 1000) Then RevisaError(TipoResultadoRevision.Avisos, 18)

        ' The monthly demand series (data type 214) must pass DTEntre2 against 0 and -1, otherwise
        ' error 19 (missing data) is logged.
        ldtMes = mCL.leerSeriDatos("TAuxMensualMedio", aGfCodSIG, 214, "Mes")
        If Not mCF.DTEntre2(ldtMes, "Valor", 0, -1) Then RevisaError(TipoResultadoRevision.FaltaDatos, 19)
        lrDat = Nothing
        If Len(msMsgErr) > 0 Then
            Demanda = MSG(13) + CStr(aGfCodSIG) + vbCrLf + _
            "-------------------" + vbCrLf + msMsgErr
        Else
            Demanda = ""
        End If

    End Function

    ''' <summary>
    ''' Checks an intake: the origin must be a node with NumUser of at least 1, the destination a
    ''' demand, and under SimGes its return, coefficients, alarm indicator and, for an exclusive
    ''' intake, the monthly and yearly allocations.
    ''' </summary>
    Private Function Toma(ByVal aGfCodSIG As Integer, ByVal anOrig As Integer, ByVal anDest As Integer) As String
        Dim ldtDatos As DataTable, ldtDatos1 As DataTable, ldtmes As DataTable, lTipoElem As Integer, lCodD As Integer, lDatoi As Integer
        Dim lrDat As DataRow, Esincorrelado As Boolean = False

        ldtDatos = mCL.LeerTabla("TomaDemanda", aGfCodSIG, "")
        If ldtDatos.Rows.Count <> 1 Then Return MSG(1)

        lrDat = ldtDatos.Rows(0)

        lTipoElem = Val(mCL.sConsultaBD("select CodTipoElem from TAuxEscElem where CodElemento=" & anOrig, True)) '.fG_TipoElem
        If Not lTipoElem = 10 And Not lTipoElem = 11 And Not lTipoElem = 12 Then RevisaError(TipoResultadoRevision.ErroresFatales, 21) 'verificar q el embalse existe

        'controlar que la toma con inflow correcto (no embalses)
        If Val(mCL.sConsultaBD("select NumUser from TAuxEscElem where CodElemento=" & anOrig, True)) < 1 Then RevisaError(TipoResultadoRevision.ErroresFatales, 53) 'verificar q el embalse existe

        ' Only a destination of type 30 counts as a demand; otherwise error 22 is logged and the
        ' comparison of allocations is skipped, because Esincorrelado stays False.
        lTipoElem = Val(mCL.sConsultaBD("select CodTipoElem from TAuxEscElem where CodElemento=" & anDest, True)) '.fG_TipoElem
        If lTipoElem <> 30 Then
            RevisaError(TipoResultadoRevision.ErroresFatales, 22) 'verificar q la demanda existe
        Else
            lCodD = anDest '.fG_CodElemDest

            ' descartar planificación por déficit  (demanda cons)
            ldtDatos1 = mCL.dtConsultaBD("select * from TAuxEscElem where NudoDestino=" & lCodD, True)
            ' Esincorrelado is True only when exactly one element ends at this demand (this
            ' intake); under SimGes a demand that pumps from an aquifer turns it off again.
            If ldtDatos1.Rows.Count = 1 Then Esincorrelado = True
            ' descartar toma contra recarga  (demanda cons)
            If mbEsSG And Val(mCL.sConsultaBD("select pAcuBombeo from DemandaCons where CodElemento=" & lCodD, True)) > 0 Then Esincorrelado = False
        End If

        If mbEsSG Then
            'Controlar que si existe retorno el elemento-retorno  es válido (retorno)

            lTipoElem = Val(mCL.sConsultaBD("select CodTipoElem from TAuxEscElem where CodElemento=" & lrDat("pElemRetorno"), True)) '.fG_TipoElem
            ' A positive return coefficient needs a return element of type 90, and any
            ' pElemRetorno other than -1 must also be of type 90.
            If Val(lrDat("pCoefRetorno")) > 0 And Not lTipoElem = 90 Then RevisaError(TipoResultadoRevision.ErroresFatales, 23)
            If lTipoElem <> 90 And lrDat("pElemRetorno") <> -1 Then RevisaError(TipoResultadoRevision.ErroresFatales, 23)

            '  control de la carga 
            If Not mCF.Entre2(Val(lrDat("pCoefRetorno")) + Val(lrDat("pCoefConsumo")), 0, 1.0001) Then RevisaError(TipoResultadoRevision.ErroresFatales, 54)

            ' control del indicador de alarma
            CompruebaIndAlarm(Val(lrDat("gtIndAlarma")), 40, Val(lrDat("gtQAnualMensual"))) '.fG_Indice
            If Esincorrelado Then
                Dim lAcuM As Double = 0
                'Controlar que la regla DOTtoma<=ΣDOTdemandasatendidas (regla obvia)
                ldtDatos = mCL.leerSeriDatos("TAuxMensualMedio", aGfCodSIG, 210, "Mes")
                ldtmes = mCL.leerSeriDatos("TAuxMensualMedio", lCodD, 214, "Mes")
                lAcuM = 0
                ' Each month the demand may exceed the intake's allocation (data type 210) by at
                ' most 0.001: an intake of 10 and a demand of 10.0005 pass, 10.002 gives warning
                ' 25. The demand total must also stay within gtDotAnual + 0.001 (warning 26).
                For lDatoi = 0 To 11
                    If ldtmes.Rows(lDatoi)("Valor") > (0.001 + ldtDatos.Rows(lDatoi)("Valor")) Then RevisaError(TipoResultadoRevision.Avisos, 25)
                    lAcuM += ldtmes.Rows(lDatoi)("Valor")
                Next
                If lAcuM > (0.001 + lrDat("gtDotAnual")) Then RevisaError(TipoResultadoRevision.Avisos, 26)

            End If
        End If
        lrDat = Nothing
        If Len(msMsgErr) > 0 Then
            Toma = MSG(20) + CStr(aGfCodSIG) + vbCrLf + _
"------------------" + vbCrLf + msMsgErr
        Else
            Toma = ""
        End If

    End Function


    ''' <summary>
    ''' Checks a river reach: both ends must be nodes, each month's inflow (data type 208) must be
    ''' at least the flow (data type 209), and under SimGes there are extra checks for T1, T2 and
    ''' T3.
    ''' </summary>
    Private Function TramoRio(ByVal aGfCodSIG As Integer, ByVal aTipoTR As Integer, _
                               ByVal aNOrig As Integer, ByVal anDest As Integer) As String
        Dim ldtDatos As DataTable, lTipoElem As Integer

        Dim lrDat As DataRow

        Dim ldtCaudal As DataTable
        Dim ldtAportacion As DataTable
        Dim iDato As Integer

        ldtDatos = mCL.LeerTabla("Conducciones", aGfCodSIG, "")
        If ldtDatos.Rows.Count <> 1 Then Return MSG(1)
        lrDat = ldtDatos.Rows(0)

        lTipoElem = Val(mCL.sConsultaBD("select CodTipoElem from TAuxEscElem where CodElemento=" & aNOrig, True)) '.fG_TipoElem
        If Not lTipoElem = 10 And Not lTipoElem = 11 And Not lTipoElem = 12 Then
            ' The reach code is appended before the error line, so in the report it appears just
            ' ahead of the "Error:" prefix.
            msMsgErr += "CodElemento=" + CStr(aGfCodSIG)
            RevisaError(TipoResultadoRevision.ErroresFatales, 21)
        End If
        lTipoElem = Val(mCL.sConsultaBD("select CodTipoElem from TAuxEscElem where CodElemento=" & anDest, True)) '.fG_TipoElem
        If Not lTipoElem = 10 And Not lTipoElem = 11 And Not lTipoElem = 12 Then
            msMsgErr = msMsgErr + "CodElemento=" + CStr(aGfCodSIG)
            RevisaError(TipoResultadoRevision.ErroresFatales, 28)
        End If

        ldtCaudal = mCL.leerSeriDatos("TAuxMensualMedio", aGfCodSIG, 209, "Mes")
        ldtAportacion = mCL.leerSeriDatos("TAuxMensualMedio", aGfCodSIG, 208, "Mes")
        For iDato = 0 To 11
            ' Assumes both series hold at least 12 rows, ordered by month; with fewer rows this
            ' throws, since the method has no Try.
            If ldtAportacion.Rows(iDato)("Valor") < ldtCaudal.Rows(iDato)("Valor") Then RevisaError(TipoResultadoRevision.ErroresFatales, 29)
        Next
        If Not mCF.DTEntre2(ldtCaudal, "Valor", 0, -1) Then RevisaError(TipoResultadoRevision.FaltaDatos, 19)

        If mbEsSG Then 'SimGes:
            Select Case aTipoTR
                Case 50 ' azud
                    'comprobar que si el tipo coste de aumento de flujo de la turbina:
                    Select Case CInt(lrDat("gtIndCosteFlujo"))
                        ' Cost indicator 2 needs a cost within ±2000 (warning 30 otherwise); 0 and
                        ' 1 need nothing, and any other value is missing data 31.
                        Case 2
                            If Not mCF.Entre2(lrDat("gtCosteFlujo"), -2000, 2000) Then RevisaError(TipoResultadoRevision.Avisos, 30)
                        Case 1, 0
                        Case Else
                            RevisaError(TipoResultadoRevision.FaltaDatos, 31)
                    End Select
                    CompruebaIndAlarm(Val(lrDat("gtIndAlarma")), 50)
                Case 51 'T2 zona de infiltración
                    ' The T2 checks run the infiltration test first, then a second aquifer
                    ' connection test on the same aquifer and element.
                    CompruebaFiltracion(Val(lrDat("pInfCoefA")), Val(lrDat("pInfCoefB")), Val(lrDat("pInfCoefC")), Val(lrDat("pCodAcuifInfilt")), Val(lrDat("pAccElemInfilt")))
                    compruebaAcuiferoConexion(Val(lrDat("pCodAcuifInfilt")), Val(lrDat("pAccElemInfilt")))
                Case 52 'T3 de infiltración
                    ' Leaving out the second argument keeps its default of -99, so only the
                    ' control parameter is checked.
                    compruebaAcuiferoConexion(Val(lrDat("pCodAcuifInfilt")), , Val(lrDat("pParControl")))
                    ' The split share must lie between 0 and 1 (fatal 33); only a valid share
                    ' leads on to the check that shares add up to 1.
                    If Not mCF.Entre2(Val(lrDat("coefRepConAcu")), 0, 1) Then
                        RevisaError(TipoResultadoRevision.ErroresFatales, 33)
                    Else
                        compruebaAcuiferoSumaRepartosT3(Val(lrDat("pCodAcuifInfilt")), Val(lrDat("pParControl")))
                    End If
                Case Else
            End Select
        End If

        lrDat = Nothing
        If Len(msMsgErr) > 0 Then
            TramoRio = MSG(27) + CStr(aGfCodSIG) + vbCrLf + _
        "--------------" + vbCrLf + msMsgErr
        Else
            TramoRio = ""
        End If
    End Function

    ''' <summary>
    ''' Checks an extra pumping element, which draws from an aquifer (type 110 to 117) into a node,
    ''' and its aquifer link, level, flow and priority ranges.
    ''' </summary>
    Private Function Bombeo(ByVal aGfCodSIG As Integer, ByVal anOrig As Integer, ByVal anDest As Integer) As String
        Dim lrDat As DataRow
        Dim ldtDatos As DataTable
        Dim lTipoElem As Integer


        ldtDatos = mCL.LeerTabla("BombeosAdic", aGfCodSIG, "")
        If ldtDatos.Rows.Count <> 1 Then Return MSG(1)
        lrDat = ldtDatos.Rows(0)

        lTipoElem = Val(mCL.sConsultaBD("select CodTipoElem from TAuxEscElem where CodElemento=" & anOrig, True)) '.fG_TipoElem
        If lTipoElem < 110 Or lTipoElem > 117 Then RevisaError(TipoResultadoRevision.ErroresFatales, 35)

        lTipoElem = Val(mCL.sConsultaBD("select CodTipoElem from TAuxEscElem where CodElemento=" & anDest, True)) '.fG_TipoElem
        If Not lTipoElem = 10 And Not lTipoElem = 11 And Not lTipoElem = 12 Then RevisaError(TipoResultadoRevision.ErroresFatales, 28)


        compruebaAcuiferoConexion(anOrig, lrDat("pAccElemBombeo"), lrDat("pParContBombeo"))

        If Not mCF.Entre2(lrDat("gtNivelSumMax"), 0, 1) Then RevisaError(TipoResultadoRevision.FaltaDatos, 37)

        If Not mCF.Entre2(lrDat("gtQMaxBombeo"), 0, -1) Then RevisaError(TipoResultadoRevision.FaltaDatos, 38) 'QBombeo 
        If Not mCF.Entre2(lrDat("gtNPrioridad"), -100, 100) Then RevisaError(TipoResultadoRevision.Avisos, 39)


        lrDat = Nothing
        If Len(msMsgErr) > 0 Then
            Bombeo = MSG(34) + CStr(aGfCodSIG) + vbCrLf + _
                               "---------------------" + vbCrLf + msMsgErr
        Else
            Bombeo = ""
        End If
    End Function

    ''' <summary>
    ''' Checks artificial recharge, which runs the other way from pumping: from a node (10 to 12)
    ''' into an aquifer (110 to 117).
    ''' </summary>
    Private Function Recarga(ByVal aGfCodSIG As Integer, ByVal anOrig As Integer, ByVal anDest As Integer) As String
        Dim lrDat As DataRow
        Dim ldtDatos As DataTable
        Dim lTipoElem As Integer


        ldtDatos = mCL.LeerTabla("RecargaArtif", aGfCodSIG, "")
        If ldtDatos.Rows.Count <> 1 Then Return MSG(1)
        lrDat = ldtDatos.Rows(0)

        lTipoElem = Val(mCL.sConsultaBD("select CodTipoElem from TAuxEscElem where CodElemento=" & anOrig, True)) '.fG_TipoElem
        If Not lTipoElem = 10 And Not lTipoElem = 11 And Not lTipoElem = 12 Then RevisaError(TipoResultadoRevision.ErroresFatales, 21)

        lTipoElem = Val(mCL.sConsultaBD("select CodTipoElem from TAuxEscElem where CodElemento=" & anDest, True)) '.fG_TipoElem
        If lTipoElem < 110 Or lTipoElem > 117 Then RevisaError(TipoResultadoRevision.ErroresFatales, 35)

        compruebaAcuiferoConexion(anDest, lrDat("AccElemRecarga"))

        If Not mCF.Entre2(lrDat("QMaxRecarga"), 0, -1) Then RevisaError(TipoResultadoRevision.FaltaDatos, 38)


        lrDat = Nothing
        If Len(msMsgErr) > 0 Then
            Recarga = MSG(40) + CStr(aGfCodSIG) + vbCrLf + _
                               "---------------------" + vbCrLf + msMsgErr
        Else
            Recarga = ""
        End If
    End Function

    ''' <summary>
    ''' Checks a hydro plant: both ends must be nodes, plus its optional foot reservoir, maximum
    ''' flow, monthly turbine series and energy coefficient.
    ''' </summary>
    Private Function CentralHidro(ByVal aGfCodSIG As Integer, ByVal anOrig As Integer, ByVal anDest As Integer) As String
        Dim ldtDatos As DataTable, lTipoElem As Integer
        Dim lrDat As DataRow

        ldtDatos = mCL.LeerTabla("CentralHidro", aGfCodSIG, "")
        If ldtDatos.Rows.Count <> 1 Then Return MSG(1)
        lrDat = ldtDatos.Rows(0)

        lTipoElem = Val(mCL.sConsultaBD("select CodTipoElem from TAuxEscElem where CodElemento=" & anOrig, True)) '.fG_TipoElem
        If Not lTipoElem = 10 And Not lTipoElem = 11 And Not lTipoElem = 12 Then RevisaError(TipoResultadoRevision.ErroresFatales, 21)

        lTipoElem = Val(mCL.sConsultaBD("select CodTipoElem from TAuxEscElem where CodElemento=" & anDest, True)) '.fG_TipoElem
        If Not lTipoElem = 10 And Not lTipoElem = 11 And Not lTipoElem = 12 Then
            RevisaError(TipoResultadoRevision.ErroresFatales, 28) 'no existe o elemento destino no es Nudo
        End If

        ' lTipoElem first holds the foot reservoir's element code and is then replaced by that
        ' element's type.
        lTipoElem = lrDat("pCodEmbalsePie")
        ' Below -1 is missing data; a positive code must point to a type 12 element, and then
        ' PSBCBC may not exceed pCMinTurb; 0 or -1 means no foot reservoir, and then PSBCBC is
        ' range-checked against 0 and -1 instead (fatal 50).
        If lTipoElem < -1 Then
            RevisaError(TipoResultadoRevision.FaltaDatos, 41)
        ElseIf lTipoElem > 0 Then
            lTipoElem = Val(mCL.sConsultaBD("select CodTipoElem from TAuxEscElem where CodElemento=" & lTipoElem, True)) '.fG_TipoElem
            If lTipoElem <> 12 Then RevisaError(TipoResultadoRevision.ErroresFatales, 41)
            'Controlar si la central es de pie hasta el volumen mínimo de funcionamiento de las turbinas.
            If lrDat("PSBCBC") > lrDat("pCMinTurb") Then RevisaError(TipoResultadoRevision.ErroresFatales, 48)

        ElseIf Not mCF.Entre2(lrDat("PSBCBC"), 0, -1) Then
            RevisaError(TipoResultadoRevision.ErroresFatales, 50)

        End If


        If Not mCF.Entre2(lrDat("pQMax"), 0, -1) Then RevisaError(TipoResultadoRevision.ErroresFatales, 38)
        '

        ldtDatos = mCL.leerSeriDatos("TAuxMensualMedio", aGfCodSIG, 211, "")
        ' Every monthly value of data type 211 is checked against 0 and the plant's pQMax; a
        ' failure is fatal 47.
        If Not mCF.DTEntre2(ldtDatos, "Valor", 0, lrDat("pQMax")) Then RevisaError(TipoResultadoRevision.ErroresFatales, 47)

        If Not mCF.Entre2(lrDat("pCoefEnergia"), 0, 0.003) Then RevisaError(TipoResultadoRevision.Avisos, 49)


        ' control del indicador de alarma
        If lrDat("gtIndAlarma") > 0 Then CompruebaIndAlarm(lrDat("gtIndAlarma"), 80)

        lrDat = Nothing

        If Len(msMsgErr) > 0 Then
            CentralHidro = MSG(40) + CStr(aGfCodSIG) + vbCrLf + _
                               "---------------------" + vbCrLf + msMsgErr
        Else
            CentralHidro = ""
        End If
    End Function

    ''' <summary>
    ''' A return element only needs its destination to be a node of type 10 to 12.
    ''' </summary>
    Private Function Retorno(ByVal aGfCodSIG As Integer, ByVal anDest As Integer) As String
        Dim lrDat As DataRow
        Dim ldtDatos As DataTable
        Dim lTipoElem As Integer

        ldtDatos = mCL.LeerTabla("ElemRetorno", aGfCodSIG, "")
        If ldtDatos.Rows.Count <> 1 Then Return MSG(1)
        lrDat = ldtDatos.Rows(0)

        lTipoElem = Val(mCL.sConsultaBD("select CodTipoElem from TAuxEscElem where CodElemento=" & anDest, True)) '.fG_TipoElem
        If Not lTipoElem = 10 And Not lTipoElem = 11 And Not lTipoElem = 12 Then RevisaError(TipoResultadoRevision.ErroresFatales, 28) 'no existe o elemento destino no es Nudo


        If Len(msMsgErr) > 0 Then
            Retorno = MSG(12) + CStr(aGfCodSIG) + vbCrLf + _
                                "---------------------" + vbCrLf + msMsgErr
        Else
            Retorno = ""
        End If
    End Function

    Private Function Alarma(ByVal aGfCodSIG As Integer) As String
        Dim ldtDatos As DataTable
        Dim ldtElemento As DataTable
        Dim liTipoCurva As Integer
        Dim liTipoElemento As Integer
        Dim lrDat As DataRow

        ' The whole check is inside Try, so a missing column or a failed query logs fatal error 0
        ' instead of stopping the scenario run.
        Try
            ldtDatos = mCL.LeerTabla("IndicAlarma", aGfCodSIG, "")
            If ldtDatos.Rows.Count <> 1 Then Return MSG(1)
            lrDat = ldtDatos.Rows(0)

            liTipoCurva = Val(lrDat("tipoCurva"))
            ' Val gives an integer here, so the bounds 0.9 and 5.1 surround curve types 1 to 5.
            If Not mCF.Entre2(liTipoCurva, 0.9, 5.1) Then RevisaError(TipoResultadoRevision.ErroresFatales, 55)

            liTipoElemento = Val(lrDat("tipoElemento"))
            If Not liTipoElemento = 12 And Not liTipoElemento = 20 Then RevisaError(TipoResultadoRevision.ErroresFatales, 56)  'Debe ser embalse o aportación
            ldtElemento = mCL.LeerTabla("TAuxIAEmbalses", aGfCodSIG, "")
            ' Each linked element in TAuxIAEmbalses must be of the indicator's own type, 12 or 20;
            ' a mismatch logs the same fatal 56 as a wrong type.
            If Not compruebaIAEmbalseAportacion(liTipoElemento, ldtElemento) Then
                RevisaError(TipoResultadoRevision.ErroresFatales, 56)
            End If

            If liTipoElemento = 20 And lrDat("mesesAportacion") < 1 Then
                RevisaError(TipoResultadoRevision.ErroresFatales, 75)  'El número de meses de la media de la aportación debe ser > 0.
            End If

            ' A missing volume-coefficient table is only a warning (78).
            If Not CompruebaIAVolCoef(aGfCodSIG, liTipoCurva) Then
                RevisaError(TipoResultadoRevision.Avisos, 78)
            End If

            lrDat = Nothing
        Catch ex As Exception
            RevisaError(TipoResultadoRevision.ErroresFatales, 0)
        End Try


        If Len(msMsgErr) > 0 Then
            Alarma = MSG(12) + CStr(aGfCodSIG) + vbCrLf + _
                               "---------------------" + vbCrLf + msMsgErr
        Else
            Alarma = ""
        End If
    End Function

    ''' <summary>
    ''' Needs exactly one Acuiferos row; the row itself is not read, and the check is the control
    ''' parameter count for the aquifer type.
    ''' </summary>
    Private Function Acuifero(ByVal aGfCodSIG As Integer, ByVal aTipo As Integer) As String
        Dim lrDat As DataRow
        Dim ldtDatos As DataTable


        ldtDatos = mCL.LeerTabla("Acuiferos", aGfCodSIG, "")
        If ldtDatos.Rows.Count <> 1 Then Return MSG(1)
        lrDat = ldtDatos.Rows(0)

        AcuiferosRevisaParamControl(aGfCodSIG, aTipo)

        If Len(msMsgErr) > 0 Then
            Acuifero = MSG(51) + CStr(aGfCodSIG) + vbCrLf + _
                               "---------------------" + vbCrLf + msMsgErr
        Else
            Acuifero = ""
        End If
    End Function

    ''' <summary>
    ''' Returns True when every linked element has type aTipo, so an empty table also returns True.
    ''' </summary>
    Private Function compruebaIAEmbalseAportacion(ByVal aTipo As Integer, ByVal aDT As DataTable) As Boolean
        Dim lCodEmb As Integer
        Dim lTipo As Integer
        Dim lEsError As Boolean = False

        For Each drEmb As DataRow In aDT.Rows
            lCodEmb = drEmb("gtCodEmbalse")
            lTipo = mCL.sConsultaBD("select CodTipoElem from TAuxEscElem where CodElemento=" & lCodEmb, True)
            If lTipo <> aTipo Then lEsError = True
        Next
        Return Not lEsError
    End Function

    ''' <summary>
    ''' Returns True when TAuxIAVolCoef has rows for the months the curve type needs: month 1 only
    ''' for types 1 and 4, all twelve months for the other types.
    ''' </summary>
    Private Function CompruebaIAVolCoef(ByVal aCod As Integer, ByVal aTipoCurva As Integer) As Boolean
        Dim lsSQL As String
        Dim lMes As Integer
        Dim lOrden As Integer
        Dim lErrorMayor As Boolean
        Dim EjecucionCurvaComplementaria As Boolean

        lErrorMayor = False
        lsSQL = "Select * from TAuxIAVolCoef " & _
            "where CodElemento=" & aCod & " and CodEscenario=" & mCL.Escenario & " and gtMes="

        For lOrden = 0 To 11

            If aTipoCurva = 1 Or aTipoCurva = 4 Then
                lMes = 1
            Else
                ' lOrden 0 to 11 gives months 10, 11, 12, 1, 2 … 9; for example lOrden 2 gives 12
                ' and lOrden 3 gives 1.
                lMes = IIf(lOrden < 3, lOrden + 10, lOrden - 2)
            End If

            If mCL.dtConsultaBD(lsSQL & lMes & " order by orden", False).Rows.Count > 0 Then
                If aTipoCurva = 3 Then EjecucionCurvaComplementaria = True
            Else
                lErrorMayor = True
            End If
            ' For types 1 and 4 only the first pass runs.
            If aTipoCurva = 1 Or aTipoCurva = 4 Then Exit For
        Next

        ' For curve type 3, rows in any one month are enough: the result is True even if other
        ' months lack rows.
        If EjecucionCurvaComplementaria Then lErrorMayor = False
        Return Not (lErrorMayor)
    End Function

    ''' <summary>
    ''' 0 and -1 mean no indicator; a positive code must match exactly one IndicAlarma row, and
    ''' below -1 is a warning. The empty string it returns is never used.
    ''' </summary>
    Private Function CompruebaIndAlarm(ByVal aiInd As Integer, Optional ByVal aTipoElem As Integer = 50, Optional ByVal aModo As Integer = 0) As String
        Dim dtAux As DataTable
        If aiInd > 0 Then
            Try
                dtAux = mCL.dtConsultaBD("select * from IndicAlarma where CodElemento=" & aiInd, True)
                If dtAux.Rows.Count <> 1 Then RevisaError(TipoResultadoRevision.ErroresFatales, 24)
                ' With no matching row, Rows(0) throws, and the Catch logs fatal 24 a second time.
                If aTipoElem = 40 AndAlso dtAux.Rows(0).Item("tipoCurva") > 3 AndAlso aModo <> 0 Then
                    RevisaError(TipoResultadoRevision.ErroresFatales, 24)
                End If
            Catch ex As Exception
                RevisaError(TipoResultadoRevision.ErroresFatales, 24)
            End Try
        ElseIf aiInd < -1 Then
            RevisaError(TipoResultadoRevision.Avisos, 24)
        End If
        Return ""
    End Function

    ''' <summary>
    ''' A or B below 0 is a warning; if either is positive, the aquifer link is checked, and an
    ''' aquifer set without any positive coefficient gives warning 8.
    ''' </summary>
    Private Function CompruebaFiltracion(ByVal arA As Double, ByVal arB As Double, ByVal arC As Double, ByVal aiAC As Integer, ByVal aiAcE As Object) As String
        If arA < 0 Or arB < 0 Then
            RevisaError(TipoResultadoRevision.Avisos, 5)
        End If
        If arA > 0 Or arB > 0 Then
            compruebaAcuiferoConexion(aiAC, aiAcE)
        ElseIf aiAC > 0 Then
            RevisaError(TipoResultadoRevision.Avisos, 8)
        End If
        Return ""
    End Function

    ''' <summary>
    ''' -99 marks an argument that was not passed; aquifer -1 means none and is accepted without a
    ''' message, 0 is a warning and below -1 is missing data.
    ''' </summary>
    Private Function compruebaAcuiferoConexion(ByVal aiAC As Integer, Optional ByVal aiAcE As Integer = -99, Optional ByVal aiPC As Integer = -99) As String
        If aiAC < -1 Then RevisaError(TipoResultadoRevision.FaltaDatos, 6)
        If aiAC = 0 Then RevisaError(TipoResultadoRevision.Avisos, 64)
        If aiAC > 0 Then  ' el elemento (Acuifero, Desembalse,RecargaArti,BombeoRecu)no existe"
            ' With an aquifer set, an element below 1 and a control parameter below -1 are
            ' reported, unless they hold the -99 sentinel.
            If aiAcE < 1 And Not aiAcE = -99 Then RevisaError(TipoResultadoRevision.Avisos, 65)

            If aiPC < -1 And aiPC <> -99 Then
                RevisaError(TipoResultadoRevision.FaltaDatos, 36)
            End If

        End If
        Return ""
    End Function

    Private Function compruebaAcuiferoConexionTR3(ByVal aiAC As Integer, Optional ByVal aiAcE As Object = -99, Optional ByVal aiPC As Object = -99) As String
        Dim iTipoelem As Integer
        If aiAC < -1 Then RevisaError(TipoResultadoRevision.FaltaDatos, 6) : Return ""
        If aiAC > 0 Then  ' el elemento (Acuifero, Desembalse,RecargaArti,BombeoRecu)no existe"
            Dim ldr As DataRow
            Dim ldt As DataTable = mCL.leerTipoEnTAuxEscElem(110, -1)
            For Each ldr In ldt.Rows
                If ldr.Item("CodElemento") = aiAC Then
                    iTipoelem = ldr.Item("CodTipoElem")
                    Exit For
                End If
            Next
            Select Case iTipoelem
                Case 110
                    RevisaError(TipoResultadoRevision.ErroresFatales, 60)  'el acuífero no se vacia
                    Return ""
                Case 111, 112, 115
                    If aiPC <> 2 Then RevisaError(TipoResultadoRevision.FaltaDatos, 61)
                    Return ""
                Case 113
                    If aiPC <> 3 Then RevisaError(TipoResultadoRevision.FaltaDatos, 61)
                    Return ""
                Case 114
                    If aiPC < 1 Or aiPC > 3 Then RevisaError(TipoResultadoRevision.ErroresFatales, 61)
                    Return ""
                Case 116
                    If aiPC < 2 Or aiPC > 4 Then RevisaError(TipoResultadoRevision.ErroresFatales, 61)
                    Return ""
                Case Else
            End Select
            If aiPC <= 0 And aiPC <> -99 Then
                RevisaError(TipoResultadoRevision.FaltaDatos, 36)
            End If
            If aiAcE <= 0 And aiAcE <> -99 Then
                RevisaError(TipoResultadoRevision.FaltaDatos, 32)
            End If
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Adds up the split shares of every T3 reach (type 52) in this scenario that has the same
    ''' aquifer and control parameter; the total must lie between 0.99 and 1.01.
    ''' </summary>
    Private Sub compruebaAcuiferoSumaRepartosT3(ByVal aiAC As Integer, ByVal aiPC As Integer)
        Dim lsSQL As String
        Dim ldtAux As DataTable
        Dim ldrAux As DataRow
        Dim lTotal As Single = 0

        lsSQL = "SELECT TAuxEscElem.NomElem, Conducciones.coefRepConAcu,Conducciones.pParControl"
        lsSQL &= " FROM TAuxEscElem INNER JOIN Conducciones ON (TAuxEscElem.CodElemento = Conducciones.CodElemento) AND (TAuxEscElem.CodEscenario = Conducciones.CodEscenario)"
        lsSQL &= " WHERE Conducciones.CodEscenario=" & mCL.Escenario & " AND Conducciones.pCodAcuifInfilt=" & aiAC & " AND Conducciones.pParControl=" & aiPC & _
        " AND TAuxEscElem.CodTipoElem=52"


        ldtAux = mCL.dtConsultaBD(lsSQL, False)
        ' Every reach in such a group runs this check, so a bad total is reported once for each
        ' reach in the group.
        For Each ldrAux In ldtAux.Rows()
            lTotal += Val(ldrAux("coefRepConAcu"))
        Next

        If lTotal < 0.99 Or lTotal > 1.01 Then
            RevisaError(TipoResultadoRevision.Avisos, 59)
            ' The detail comes after the warning line, for example "0.9 =  + A (0.4) + B (0.5)".
            msMsgErr &= lTotal & " = "
            For Each ldrAux In ldtAux.Rows()
                msMsgErr &= " + " & ldrAux("NomElem") & " (" & ldrAux("coefRepConAcu") & ")"
            Next
            msMsgErr &= vbCrLf
        End If


    End Sub


    ''' <summary>
    ''' Compares the number of control parameters (CodParCont &gt; 0) stored for an aquifer with the
    ''' number its type expects, and warns (62) on a mismatch.
    ''' </summary>
    Private Sub AcuiferosRevisaParamControl(ByVal aiCodAcu As Integer, ByVal aiTipo As Integer)
        Dim liParCont As Integer
        Dim liParContTeorico As Integer
        Dim lsSQL As String
        ' Type 117 is not counted, so both values stay 0 and no warning is given.
        If aiTipo >= 110 And aiTipo <= 116 Then
            lsSQL = "SELECT * from TAuxParCont where CodEscenario =" & mCL.Escenario & " and CodParCont>0 and CodAcu =" & aiCodAcu
            liParCont = mCL.dtConsultaBD(lsSQL, False).Rows.Count
        End If

        Select Case aiTipo
            Case 110
                liParContTeorico = 1
            Case 111, 112, 115
                liParContTeorico = 2
            Case 113
                ' Type 113 expects whatever count is found, so it never gives the warning.
                liParContTeorico = liParCont
            Case 114, 116
                liParContTeorico = 4
        End Select

        ' For example, type 111 with three parameters stored gives 3 ≠ 2, which is warning 62.
        If liParContTeorico <> liParCont Then RevisaError(TipoResultadoRevision.Avisos, 62)

    End Sub
#End Region


#Region "auxiliares"
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' sec competencia de los Metodos auxiliares:
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function EsNudoOrigenFinal(ByVal aCodE As Long, ByRef adtElem As DataTable, ByVal abOrigen As Boolean, Optional ByVal abToma As Boolean = False) As Boolean
        ' Returns True as soon as one element touches node aCodE in the requested way, and False
        ' for an empty table.
        For Each ldrElem As DataRow In adtElem.Rows
            Dim liTipo As Integer = ldrElem.Item("CodTipoElem")
            If abOrigen Then
                ' VB's And binds tighter than Or, so outflow means a type in 40 to 54, or 70, or
                ' 80, with NudoOrigen equal to the node.
                If (liTipo >= 40 And liTipo <= 54 Or liTipo = 70 Or liTipo = 80) AndAlso ldrElem("NudoOrigen") = aCodE Then Return True
            ElseIf Not abToma Then
                If (liTipo = 20 Or liTipo >= 50 And liTipo <= 60 Or liTipo = 80 Or liTipo = 90) AndAlso ldrElem("NudoDestino") = aCodE Then Return True
            ElseIf liTipo = 40 AndAlso ldrElem("NudoDestino") = aCodE Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns True when two rows of type atipo in a row share a NumUser (CodElemento for alarms,
    ''' type 100); only neighbouring rows are compared, so it relies on the row order
    ''' leerTipoEnTAuxEscElem returns.
    ''' </summary>
    Private Function repiteNumUser(ByVal atipo As Integer) As Boolean
        Dim ldt As DataTable
        Dim ldr As DataRow
        Dim liUltimo As Long = -1
        Dim liOtro As Long
        Dim lidato As String = "NumUser"

        '3 corroborar la existencia de otro elemento con el mismo numUser
        '
        If atipo = 100 Then lidato = "CodElemento"

        ldt = mCL.leerTipoEnTAuxEscElem(atipo, -1)
        ' For type 10, repeated zeros are ignored: 0, 0 is allowed but 3, 3 returns True.
        For Each ldr In ldt.Rows
            liOtro = ldr.Item(lidato)
            '
            ' la demanda 10 siempre tiene numuser=0
            If liOtro = liUltimo AndAlso (atipo <> 10 Or liOtro <> 0) Then Return True
            liUltimo = liOtro
        Next
        Return False
    End Function

    ''' <summary>
    ''' Writes one message line per call: severity prefix, msElem, the text of code aiTxt and any
    ''' extra text.
    ''' </summary>
    Private Sub RevisaError(ByRef aiErr As TipoResultadoRevision, ByRef aiTxt As Integer, Optional ByVal asMas As String = "")
        ' The severity's integer value picks the prefix: 1 for a warning, 2 for missing data, 3
        ' for an error.
        Dim lasErr(3) As String
        lasErr(1) = "Aviso: "
        lasErr(2) = "Sin definir: "
        lasErr(3) = "Error: "
        ' When asMas is given it follows the message directly, then ends with two line breaks.
        msMsgErr &= lasErr(aiErr) & msElem & ": " & MSG(aiTxt)
        If asMas <> "" Then msMsgErr &= asMas & vbCrLf
        msMsgErr &= vbCrLf
        ' Only a worse severity replaces the stored one, so pInfoErr ends as the maximum of all
        ' calls.
        If pInfoErr < aiErr Then pInfoErr = aiErr
    End Sub
    ''' <summary>
    ''' Message texts come from mCF.msg by code; MSG(1) also acts as the marker for a missing
    ''' element.
    ''' </summary>
    Private Function MSG(ByVal cod As Integer) As String
        Return mCF.msg(cod)
    End Function

#End Region
#Region "constructor"
    ''' <summary>
    ''' The only place mCL is set; all queries use this reader and its Escenario value.
    ''' </summary>
    Friend Sub New(ByVal aClaseLectura As ClaseLectura)
        mCL = aClaseLectura
    End Sub
#End Region
End Class
