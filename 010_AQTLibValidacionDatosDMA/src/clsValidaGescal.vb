' Validates a scenario's water-quality model input before it is run. Each element row is sent, by
' its type code, to a checker for reservoirs, intakes and returns, conduits, or aquifer initial
' conditions. Each checker reads its tables through the ClaseLectura object and range-checks the
' fields. Every failed check goes through RevisaError, which appends a labelled line to the shared
' msMsgErr text and raises pInfoErr to the worst severity seen. Escenario drives the whole pass,
' then checks the inflow file against the scenario's years, inflow names and contaminant count.
' The module settings read in the constructor decide which optional temperature, oxygen, nitrogen,
' phytoplankton and arbitrary-contaminant checks run.
Option Strict Off
Option Explicit On

Imports System.IO
Friend Class clsValidaGescal

    ''' <summary>
    ''' Set once in the constructor and used for every table read and SQL query below.
    ''' </summary>
    Private mCL As ClaseLectura
    ''' <summary>
    ''' Worst severity found. Elemento resets it for each element, Escenario leaves the worst of the
    ''' whole pass in it, and only RevisaError raises it.
    ''' </summary>
    Friend pInfoErr As TipoResultadoRevision
    ''' <summary>
    ''' Accumulated report text. It starts as Nothing, which Len treats as length 0. Nothing in the
    ''' class ever clears it, so each checker's returned text also holds the lines from elements
    ''' checked earlier on the same instance.
    ''' </summary>
    Private msMsgErr As String
    ''' <summary>
    ''' Label written before each message. Escenario sets it to each element's name, then to
    ''' MSG(605) for the inflow check.
    ''' </summary>
    Private msElem As String = ""
    Private mCF As clsFunciones = New clsFunciones
    'variables modulos complementarios
    Dim mModTemper As Boolean
    Dim mModOD As Boolean
    Dim mModNitrogeno As Boolean
    Dim mModFito As Boolean
    ''' <summary>
    ''' A count rather than a flag: any value above 0 turns on the first-order contaminant checks
    ''' from MC_ctmt1orden.
    ''' </summary>
    Dim mModContArbitrarios As Integer

    ''' <summary>
    ''' Runs the checker for one element, chosen by the row's CodTipoElem, and returns its report
    ''' text. An empty string means no messages.
    ''' </summary>
    Friend Function Elemento(ByVal gfCodSig As Integer, ByVal adrElem As DataRow) As String
        Elemento = ""
        pInfoErr = TipoResultadoRevision.SinErrores

        'Revisamos cada tipo de elemento
        Select Case adrElem("CodTipoElem")
            Case 12
                Elemento = Embalses(gfCodSig)
            Case 40
                Elemento = Tomas_y_Ret(gfCodSig)
            ' Case ranges are inclusive, so every code from 50 to 54 is treated as a conduit.
            Case 50 To 54
                Elemento = COnducciones(gfCodSig)
            ' Code 90 uses the same treatment-outlet check as code 40.
            Case 90
                Elemento = Tomas_y_Ret(gfCodSig)
            Case 110 To 117
                Elemento = CondIni_Acuif(gfCodSig)
        End Select
    End Function
    ''' <summary>
    ''' Checks every element row in adtElem, then the inflow file. Returns all accumulated messages
    ''' and leaves the worst severity in pInfoErr.
    ''' </summary>
    Friend Function Escenario(ByVal adtElem As DataTable) As String
        Dim adrElem As DataRow
        Dim lPeor As TipoResultadoRevision = TipoResultadoRevision.SinErrores
        For Each adrElem In adtElem.Rows
            ' Set before calling Elemento so that every message logged for this row carries the
            ' element's name.
            msElem = adrElem("NomElem")
            'sin datos del elemento Elemento solo devuelve el texto: se anota aquí
            If Elemento(adrElem("CodElemento"), adrElem) = MSG(1) Then RevisaError(TipoResultadoRevision.ErroresFatales, 1)
            'Elemento pone a cero pInfoErr: se guarda el peor de todos los elementos
            If pInfoErr > lPeor Then lPeor = pInfoErr
        Next adrElem
        ' Elemento reset pInfoErr on each row, so the worst value kept during the loop is restored
        ' here.
        pInfoErr = lPeor

        ' Relabels the messages so that inflow problems are not credited to the last element
        ' checked.
        msElem = MSG(605)
        ' RevisaAportaciones returns False only when an exception was caught. Code 602 may then
        ' appear twice if it was also logged inside.
        If RevisaAportaciones() = False Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 602)
        ' Returns the full accumulated text: element messages first, then any inflow messages.
        Escenario = msMsgErr

    End Function

    ''' <summary>
    ''' Copies the five module settings from aDR1 into fields. Option Strict Off lets these
    ''' late-bound column values convert implicitly; a DBNull value would make the conversion throw.
    ''' </summary>
    Friend Sub New(ByRef aClaseLectura As ClaseLectura, ByVal aDR1 As DataRow)
        mCL = aClaseLectura
        'cargamos campos de modulos complementarios
        mModTemper = aDR1("ModTemper")
        mModOD = aDR1("ModOD")
        mModNitrogeno = aDR1("ModNitrogeno")
        mModFito = aDR1("ModFito")
        mModContArbitrarios = aDR1("ModContArbitrarios")
    End Sub

    ''' <summary>
    ''' Checks the treatment outlet concentrations for each contaminant row of the element in
    ''' MC_Depuracion.
    ''' </summary>
    Private Function Tomas_y_Ret(ByVal agfCodSIG As Integer) As String
        Dim adt As DataTable
        Dim i As Integer
        Dim adr As DataRow
        Dim aiCont As Integer  ' Contaminante.

        adt = mCL.LeerTabla("MC_Depuracion", agfCodSIG, "TipoContam")

        For i = 0 To adt.Rows.Count - 1
            adr = adt.Rows(i)

            Val(adr("ConcSalida"))
            aiCont = Val(adr("TipoContam"))

            ' -1 is allowed as a special value, so -1 passes while -0.5 raises fatal error 511.
            If Val(adr("concSalida")) < 0 And Val(adr("concSalida")) <> -1 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 511)

        Next

        ' When any message exists, it is wrapped under the e11 header with the element code and a
        ' dashed separator.
        If Len(msMsgErr) > 0 Then
            Tomas_y_Ret = My.Resources.e11 & agfCodSIG & vbNewLine & "----------" & vbNewLine & msMsgErr
        Else
            Tomas_y_Ret = ""
        End If
    End Function


    ''' <summary>
    ''' Checks aquifer initial loads: each contaminant's carga1 must lie between 0 and 100000
    ''' inclusive.
    ''' </summary>
    Private Function CondIni_Acuif(ByVal agfCodSIG As Integer) As String
        Dim adt As DataTable
        Dim i As Integer
        Dim adr As DataRow

        adt = mCL.LeerTabla("MC_CondInicial", agfCodSIG, "TipoContam")

        For i = 0 To adt.Rows.Count - 1
            adr = adt.Rows(i)

            If Val(adr("carga1")) < 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 512)
            If Val(adr("carga1")) > 100000 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 513)
        Next

        If Len(msMsgErr) > 0 Then
            CondIni_Acuif = My.Resources.e51 & agfCodSIG & vbNewLine & "----------" & vbNewLine & msMsgErr
        Else
            CondIni_Acuif = ""
        End If
    End Function


    ''' <summary>
    ''' Checks a reservoir in this order: general data, initial loads, temperature sections, then
    ''' the optional contaminant, oxygen, nitrogen and phytoplankton parameters. Which checks run
    ''' depends on the module switches and on whether a hypolimnion layer exists.
    ''' </summary>
    Private Function Embalses(ByVal agfCodSIG As Integer) As String
        Dim ExisteHipo As Boolean = False 'existe calculo en hipolimnion
        Dim adtCond As DataTable
        Dim adtTemper As DataTable
        Dim i As Integer
        Dim adrCond As DataRow
        Dim adrtemper As DataRow
        Dim adtConta As DataTable

        adtCond = mCL.LeerTabla("MC_DGEmbalses", agfCodSIG, "")


        ' Exactly one general-data row is required. Otherwise e1 is returned bare, without a
        ' header and without RevisaError, so pInfoErr is not raised by this case.
        If adtCond.Rows.Count <> 1 Then
            Return My.Resources.e1
        End If

        adrCond = adtCond.Rows(0)

        ' A calculation interval below 10 is fatal, for example 5.
        If Val(adrCond("IntTpoCalculo")) < 10 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 521)

        If Val(adrCond("valTermoclina")) < 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 522)
        ' A positive thermocline value creates the second layer. It turns on the layer checks here
        ' and the hypolimnion load checks below.
        If Val(adrCond("valTermoclina")) > 0 Then
            ExisteHipo = True
            If Val(adrCond("ncTermoclina")) = -1 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 531)
            If Val(adrCond("DispEpiHipo")) < 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 523)
            ' The three fractions must lie in 0..1. A value such as 1.2 only raises a warning.
            If Val(adrCond("FracEpiVIni")) < 0 Or Val(adrCond("FracEpiVIni")) > 1 Then Call RevisaError(TipoResultadoRevision.Avisos, 524)
            If Val(adrCond("fracQentEpi")) < 0 Or Val(adrCond("fracQentEpi")) > 1 Then Call RevisaError(TipoResultadoRevision.Avisos, 525)
            If Val(adrCond("fracQSalEpi")) < 0 Or Val(adrCond("fracQSalEpi")) > 1 Then Call RevisaError(TipoResultadoRevision.Avisos, 526)
            If Val(adrCond("NumCurvaDisp")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 532)
            If Val(adrCond("ncQentEpi")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 533)
            If Val(adrCond("ncQsalEpi")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 534)

        End If

        ' Reuses adtCond for the initial-condition rows. Both bounds share message 535, and the
        ' hypolimnion bounds share 536.
        adtCond = mCL.LeerTabla("MC_CondInicial", agfCodSIG, "TipoContam")
        For i = 0 To adtCond.Rows.Count - 1
            adrCond = adtCond.Rows(i)

            If Val(adrCond("carga1")) < 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 535)
            If Val(adrCond("carga1")) > 100000 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 535)
            If ExisteHipo = True Then
                If Val(adrCond("cargaHipo")) < 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 536)
                If Val(adrCond("cargaHipo")) > 100000 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 536)
            End If
        Next

        'Ahora la Temperatura
        adtTemper = mCL.LeerTabla("MC_Temperatura", agfCodSIG, "")
        Dim j As Integer
        For j = 0 To adtTemper.Rows.Count - 1
            adrtemper = adtTemper.Rows(j)
            ' Si el tramo está en el epilimion.
            If Val(adrtemper("EpiHipolimnion")) = 0 Then
                If ExisteHipo = True Then
                    If Val(adrtemper("TempBase")) <= 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 537)
                    ' The curve number must match an existing modulation curve. A negative or
                    ' unknown number gives warning 538.
                    If exCurvaModul(CInt(Val(adrtemper("numeroCurva")))) = False Then
                        Call RevisaError(TipoResultadoRevision.Avisos, 538) 'añadido 13/2/2015
                    End If
                    If mModTemper = True Then
                        If Val(adrtemper("CoefIntercCalor")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 541)    'añadido 13/2/2015
                    End If
                End If
            Else
                ' Rows not marked 0 are always checked, whether or not a hypolimnion exists.
                If Val(adrtemper("TempBase")) <= 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 539)
                If exCurvaModul(CInt(Val(adrtemper("numeroCurva")))) = False Then
                    Call RevisaError(TipoResultadoRevision.Avisos, 540)  'añadido 13/2/2015
                End If
                If mModTemper = True Then
                    If Val(adrtemper("CoefIntercCalor")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 542)    'añadido 13/2/2015
                End If
            End If
        Next j

        'nuevo 4/4/2018
        'para cada concontam arbitrarios
        If mModContArbitrarios > 0 Then
            ' Every first-order contaminant row is checked against the same band of -500 to 500.
            adtConta = mCL.LeerTabla("MC_ctmt1orden", agfCodSIG, "")
            For i = 0 To adtConta.Rows.Count - 1
                adrCond = adtConta.Rows(i)
                'umrales:velocs degradacion y sedimentacion
                If Val(adrCond("ctteDegradacion")) > 500 Or Val(adrCond("ctteDegradacion")) < -500 Then Call RevisaError(TipoResultadoRevision.Avisos, 543)
                If Val(adrCond("velocsediment")) > 500 Or Val(adrCond("velocsediment")) < -500 Then Call RevisaError(TipoResultadoRevision.Avisos, 544)
                'fin umrales

            Next i
        End If

        ' The oxygen parameters need exactly one row. Otherwise e1 is returned, and messages
        ' already logged stay only in msMsgErr.
        If mModOD = True Then
            adtConta = mCL.LeerTabla("MC_OxigenoDisuelto", agfCodSIG, "")

            If adtConta.Rows.Count <> 1 Then
                Return My.Resources.e1
            End If

            adrCond = adtConta.Rows(0)
            'umrales:velocs degradacion y sedimentacion
            If Val(adrCond("ctteReairKa")) > 500 Or Val(adrCond("ctteReairKa")) < -500 Then Call RevisaError(TipoResultadoRevision.Avisos, 550)
            ' Kd must lie in 0..10, while the settling rate allows -10..10.
            If Val(adrCond("ctteDegrMatOrgKd")) > 10 Or Val(adrCond("ctteDegrMatOrgKd")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 551)
            If Val(adrCond("ctteSedimMatOrgVsd")) > 10 Or Val(adrCond("ctteSedimMatOrgVsd")) < -10 Then Call RevisaError(TipoResultadoRevision.Avisos, 552)
            'fin umrales

            If mModNitrogeno = True Then
                'umrales:velocs degradacion y sedimentacion
                If Val(adrCond("ctteDegrNitOrgKnoa")) > 10 Or Val(adrCond("ctteDegrNitOrgKnoa")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 553)
                If Val(adrCond("VelSedimNitOrg")) > 10 Or Val(adrCond("VelSedimNitOrg")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 554)
                If Val(adrCond("ctteNitrifAmo")) > 10 Or Val(adrCond("ctteNitrifAmo")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 555)
                If Val(adrCond("ctteDesnitrif")) > 10 Or Val(adrCond("ctteDesnitrif")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 556)
                'fin umrales

                If mModFito = True Then  'parametros siempre validos en fito
                    'umrales:velocs degradacion y sedimentacion
                    If Val(adrCond("ctteCrecimFito")) > 10 Or Val(adrCond("ctteCrecimFito")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 557)
                    If Val(adrCond("ctteRespirFito")) > 10 Or Val(adrCond("ctterespirFito")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 558)
                    If Val(adrCond("VelSedimFito")) > 10 Or Val(adrCond("VelSedimFito")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 559)
                    If Val(adrCond("ctteDegrFosOrg")) > 10 Or Val(adrCond("ctteDegrFosOrg")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 560)
                    If Val(adrCond("VelSedimFosOrg")) > 10 Or Val(adrCond("VelSedimFosOrg")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 561)
                    'fin umrales
                    If Val(adrCond("radiacmedia")) < 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 562)
                    If Val(adrCond("Fotoperiodo")) > 1 Or Val(adrCond("Fotoperiodo")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 563)
                    'umrales:velocs degradacion y sedimentacion
                    If Val(adrCond("VelocViento")) > 10 Or Val(adrCond("VelocViento")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 564)
                    If Val(adrCond("Isat")) > 10000 Or Val(adrCond("Isat")) < 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 565)
                    If Val(adrCond("Ke")) > 100 Or Val(adrCond("Ke")) < 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 566)
                    If Val(adrCond("Alfafit")) > 100 Or Val(adrCond("AlfaFit")) < 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 567)
                    If Val(adrCond("Kfosf")) > 10 Or Val(adrCond("Kfosf")) < 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 568)
                    If exCurvaModul(CInt(Val(adrCond("ncVariacRadAtm")))) = False Then
                        Call RevisaError(TipoResultadoRevision.ErroresFatales, 569)
                    End If
                    If exCurvaModul(CInt(Val(adrCond("ncVariacFotop")))) = False Then
                        Call RevisaError(TipoResultadoRevision.ErroresFatales, 570)
                    End If
                    If exCurvaModul(CInt(Val(adrCond("ncVariacVelocVto")))) = False Then
                        Call RevisaError(TipoResultadoRevision.ErroresFatales, 571)
                    End If
                End If

            End If
        End If

        ' Wraps the messages under the e11 header with the element code, as in Tomas_y_Ret.
        If Len(msMsgErr) > 0 Then
            Embalses = My.Resources.e11 & agfCodSIG & vbNewLine & "----------" & vbNewLine & msMsgErr
        Else
            Embalses = ""
        End If
    End Function

    ''' <summary>
    ''' Checks a conduit's geometry, hydraulics, salinity, temperature and optional module
    ''' parameters. Most geometry and hydraulic failures are logged as FaltaDatos.
    ''' </summary>
    Private Function COnducciones(ByVal agfCodSIG As Integer) As String
        Dim dtCond As DataTable
        Dim drCond As DataRow

        dtCond = mCL.LeerTabla("MC_DGConducciones", agfCodSIG, "")

        ' Exactly one general-data row is required, or e1 is returned bare.
        If dtCond.Rows.Count <> 1 Then
            Return My.Resources.e1
        End If

        drCond = dtCond.Rows(0)

        ' Only conduits with Sesimula below 2 are checked. Any other value skips straight to
        ' building the result.
        If Val(drCond("Sesimula")) < 2 Then

            If Val(drCond("Dispersion")) < 0 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 580)
            If Val(drCond("Longitud")) < 2 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 581)
            If Val(drCond("DifCalculo")) <= 0 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 582)
            ' For example, Longitud 100 with DifCalculo 25 gives 4, below 5, so 583 is logged. A
            ' zero step gives a Double infinity rather than an exception and is caught by 582.
            If Val(drCond("Longitud")) / Val(drCond("DifCalculo")) < 5 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 583)

            ' FormHidraul must be 1 or 2. Any other value logs 584 and then gets the non-negative
            ' checks of the Else branch.
            If Val(drCond("FormHidraul")) <> 1 And Val(drCond("FormHidraul")) <> 2 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 584)

            ' Under form 2 each coefficient must lie in 0..1, all sharing message 585.
            If Val(drCond("FormHidraul")) = 2 Then
                If Val(drCond("CoefHidraul")) < 0 Or Val(drCond("CoefHidraul")) > 1 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 585)
                If Val(drCond("AnchoExpHidraul")) < 0 Or Val(drCond("AnchoExpHidraul")) > 1 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 585)
                If Val(drCond("ptesocoefhidaul")) < 0 Or Val(drCond("ptesocoefhidaul")) > 1 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 585)
                If Val(drCond("ptetrexphidraul")) < 0 Or Val(drCond("ptetrexphidraul")) > 1 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 585)
                ' For example, 0.6 + 0.5 = 1.1 exceeds 1 and logs 588.
                If (Val(drCond("AnchoExpHidraul")) + Val(drCond("ptetrexphidraul"))) > 1 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 588)

            Else
                ' Under other forms only negative values are rejected, all sharing message 587.
                If Val(drCond("CoefHidraul")) < 0 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 587)
                If Val(drCond("AnchoExpHidraul")) < 0 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 587)
                If Val(drCond("ptesocoefhidaul")) < 0 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 587)
                If Val(drCond("ptetrexphidraul")) < 0 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 587)
            End If

            If Val(drCond("SalinInicio")) < 0 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 589)
            If Val(drCond("SalinFinal")) < 0 Then Call RevisaError(TipoResultadoRevision.FaltaDatos, 589)

            ' Ahora la Temperatura
            Dim dtTemper As DataTable = mCL.LeerTabla("MC_Temperatura", agfCodSIG, "")

            ' The temperature data for a conduit must be a single row, or e1 is returned bare.
            If dtTemper.Rows.Count <> 1 Then
                Return My.Resources.e1
            End If

            Dim atemper As DataRow = dtTemper.Rows(0)

            If Val(atemper("TempBase")) <= 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 590)
            If exCurvaModul(CInt(Val(atemper("numeroCurva")))) = False Then
                Call RevisaError(TipoResultadoRevision.Avisos, 591)
            End If
            ' The heat-exchange coefficient is only checked when the temperature module is on.
            If mModTemper = True Then
                If Val(atemper("CoefIntercCalor")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 592)
            End If
            atemper = Nothing

            Dim i As Integer
            ' dtTemper and atemper are reused here for the first-order contaminant rows, with the
            ' same ±500 band and codes as the reservoir.
            If mModContArbitrarios > 0 Then
                'para cada concontam arbitrarios
                dtTemper = mCL.LeerTabla("MC_ctmt1orden", agfCodSIG, "")
                For i = 0 To dtTemper.Rows.Count - 1
                    atemper = dtTemper.Rows(i)
                    'umrales:velocs degradacion y sedimentacion
                    If Val(atemper("ctteDegradacion")) > 500 Or Val(atemper("ctteDegradacion")) < -500 Then Call RevisaError(TipoResultadoRevision.Avisos, 543)
                    If Val(atemper("velocsediment")) > 500 Or Val(atemper("velocsediment")) < -500 Then Call RevisaError(TipoResultadoRevision.Avisos, 544)
                    'fin umrales
                    atemper = Nothing
                Next
            End If

            ' Same oxygen, nitrogen and phytoplankton nesting, ranges and message codes as in
            ' Embalses.
            If mModOD = True Then
                Dim dtconta As DataTable = mCL.LeerTabla("MC_OxigenoDisuelto", agfCodSIG, "")

                If dtconta.Rows.Count <> 1 Then
                    Return My.Resources.e1
                End If

                Dim acont As DataRow = dtconta.Rows(0)

                'umrales:velocs degradacion y sedimentacion
                If Val(acont("ctteReairKa")) > 500 Or Val(acont("ctteReairKa")) < -500 Then Call RevisaError(TipoResultadoRevision.Avisos, 550)
                If Val(acont("ctteDegrMatOrgKd")) > 10 Or Val(acont("ctteDegrMatOrgKd")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 551)
                If Val(acont("ctteSedimMatOrgVsd")) > 10 Or Val(acont("ctteSedimMatOrgVsd")) < -10 Then Call RevisaError(TipoResultadoRevision.Avisos, 552)
                'fin umrales
                If mModNitrogeno = True Then
                    'umrales:velocs degradacion y sedimentacion
                    If Val(acont("ctteDegrNitOrgKnoa")) > 10 Or Val(acont("ctteDegrNitOrgKnoa")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 553)
                    If Val(acont("VelSedimNitOrg")) > 10 Or Val(acont("VelSedimNitOrg")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 554)
                    If Val(acont("ctteNitrifAmo")) > 10 Or Val(acont("ctteNitrifAmo")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 555)
                    If Val(acont("ctteDesnitrif")) > 10 Or Val(acont("ctteDesnitrif")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 556)
                    'fin umrales
                    If mModFito = True Then  'parametros siempre validos en fito
                        'umrales:velocs degradacion y sedimentacion
                        If Val(acont("ctteCrecimFito")) > 10 Or Val(acont("ctteCrecimFito")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 557)
                        If Val(acont("ctteRespirFito")) > 10 Or Val(acont("ctterespirFito")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 558)
                        If Val(acont("VelSedimFito")) > 10 Or Val(acont("VelSedimFito")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 559)
                        If Val(acont("ctteDegrFosOrg")) > 10 Or Val(acont("ctteDegrFosOrg")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 560)
                        If Val(acont("VelSedimFosOrg")) > 10 Or Val(acont("VelSedimFosOrg")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 561)
                        'fin umrales
                        If Val(acont("radiacmedia")) < 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 562)
                        If Val(acont("Fotoperiodo")) > 1 Or Val(acont("Fotoperiodo")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 563)
                        'umrales:velocs degradacion y sedimentacion
                        If Val(acont("VelocViento")) > 10 Or Val(acont("VelocViento")) < 0 Then Call RevisaError(TipoResultadoRevision.Avisos, 564)
                        If Val(acont("Isat")) > 10000 Or Val(acont("Isat")) < 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 565)
                        If Val(acont("Ke")) > 100 Or Val(acont("Ke")) < 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 566)
                        If Val(acont("Alfafit")) > 100 Or Val(acont("AlfaFit")) < 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 567)
                        If Val(acont("Kfosf")) > 10 Or Val(acont("Kfosf")) < 0 Then Call RevisaError(TipoResultadoRevision.ErroresFatales, 568)
                        'modulaciones
                        If exCurvaModul(CInt(Val(acont("ncVariacRadAtm")))) = False Then
                            Call RevisaError(TipoResultadoRevision.ErroresFatales, 569)
                        End If
                        If exCurvaModul(CInt(Val(acont("ncVariacFotop")))) = False Then
                            Call RevisaError(TipoResultadoRevision.ErroresFatales, 570)
                        End If
                        If exCurvaModul(CInt(Val(acont("ncVariacVelocVto")))) = False Then
                            Call RevisaError(TipoResultadoRevision.ErroresFatales, 571)
                        End If
                    End If

                End If


            End If
        End If
        ' Wraps the messages under the e27 header with the element code.
        If Len(msMsgErr) > 0 Then
            COnducciones = My.Resources.e27 & agfCodSIG & vbNewLine & "----------" & vbNewLine & msMsgErr
        Else
            COnducciones = ""
        End If
    End Function


    Private Function exCurvaModul(ByVal idC As Integer) As Boolean
        ' leeCurvasModul treats a negative id as "all curves", so a negative curve number is
        ' rejected before the lookup.
        If idC < 0 Then Return False
        ' No row means no curve with that id in the current scenario.
        If leeCurvasModul(idC).Rows.Count < 1 Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Reads the scenario's modulation curves, ordered by id. With the default -1 it reads all of
    ''' them; otherwise it reads only the one with that id.
    ''' </summary>
    Private Function leeCurvasModul(Optional ByVal idC As Integer = -1) As DataTable
        ' The scenario code is concatenated into the SQL, so only curves of mCL.Escenario are
        ' seen.
        Dim asSqlC As String = "select id,NomCurva from MC_curvasModulacion where CodEscenario=" & mCL.Escenario
        If idC >= 0 Then
            asSqlC = asSqlC & " And id=" & idC
        End If
        asSqlC = asSqlC & " order by id"
        ' The second argument False is passed through unchanged to dtConsultaBD.
        Return mCL.dtConsultaBD(asSqlC, False)
    End Function
    ''' <summary>
    ''' Compares the scenario's simulation years and inflow names from salanupp.tmp with the
    ''' water-quality inflow file. Returns False only if an exception was caught; check failures are
    ''' logged and still return True.
    ''' </summary>
    Private Function RevisaAportaciones() As Boolean
        Dim mAboEsp As clsManejaXML
        Try
            Dim asSqlC As String = "Select PathEscenario from Escenario where CodEscenario=" & mCL.Escenario
            ' The scenario folder is the stored PathEscenario, relative to the directory of
            ' mCL.NomFile.
            asSqlC = IO.Path.GetDirectoryName(mCL.NomFile) & "\" & mCL.sConsultaBD(asSqlC, False)

            ' A trailing backslash is ensured so that file names can be appended directly.
            If Right(asSqlC, 1) <> "\" Then asSqlC = asSqlC & "\"
            Dim miAnioINi As Integer
            Dim miAnioFin As Integer
            mAboEsp = New clsManejaXML(asSqlC & "salanupp.tmp")

            ' Gives NombresApo an array with bounds 0 to 1. The comparisons below use the array's
            ' upper bound after that call.
            Dim asAportesEstudio() As String = New String(1) {}
            ' The inflow names are only read when the years were read, so a date failure logs 601
            ' alone.
            If mAboEsp.FechasSimges(miAnioINi, miAnioFin) = False Then
                Call RevisaError(TipoResultadoRevision.ErroresFatales, 601)
            ElseIf mAboEsp.NombresApo(asAportesEstudio) = False Then
                Call RevisaError(TipoResultadoRevision.ErroresFatales, 602)
            End If

            'nueva gestion de aportacion 4/6/2018

            Dim MiContGesc As Integer
            ' Validation is on by default. Only databases with a version above 2.7 can turn it
            ' off, when DatosAportacionesGesCal is not 3.
            Dim bAportRed As Boolean = True
            If Val(mCL.sConsultaBD("select BaseDatos from Version", False)) > 2.7 Then
                If Val(mCL.sConsultaBD("select DatosAportacionesGesCal from Escenario where CodEscenario=" & mCL.Escenario, False)) = 3 Then
                    bAportRed = True
                Else
                    bAportRed = False
                End If
            End If

            ' contaminantes arbitrarios, 1 temp, 2 OD, 3 nitrogeno, 3 fito
            MiContGesc = mCL.dtConsultaBD("select * from MCDatosGeneralesContaminantes where IdCont>9 and CodEscenario=" & mCL.Escenario, False).Rows.Count
            ' The required contaminant count adds the arbitrary ones (IdCont above 9) to 1, 2, 3
            ' and 3 for the enabled modules. For example, 2 arbitrary contaminants with
            ' temperature and oxygen on require 2 + 1 + 2 = 5.
            If mModTemper = True Then MiContGesc = MiContGesc + 1
            If mModOD = True Then MiContGesc = MiContGesc + 2
            If mModNitrogeno = True Then MiContGesc = MiContGesc + 3
            If mModFito = True Then MiContGesc = MiContGesc + 3

            If bAportRed = True Then   ' solo validamos con nueva aportacion, con 2.8 es opcional

                ' The inflow file name comes from MC_DatosGenerales.ArchAport and is joined to the
                ' scenario folder. The start year is passed to the reader as well.
                Dim caAportac As Collection = mAboEsp.lecturaDeAportacionesGescal(asSqlC & mCL.sConsultaBD("select ArchAport from MC_DatosGenerales where CodEscenario=" & mCL.Escenario, False), miAnioINi)

                If Not caAportac("OK") Then RevisaError(TipoResultadoRevision.ErroresFatales, 603)
                If miAnioFin <> caAportac("AnyoIni") Then RevisaError(TipoResultadoRevision.ErroresFatales, 604)

                ' Compares the number of inflows in the file with the number expected.
                If UBound(caAportac("NomAport")) <> UBound(asAportesEstudio) Then
                    RevisaError(TipoResultadoRevision.ErroresFatales, 606)
                End If
                'resto
                Dim aj As Integer
                ' Walks the expected names by index. If the file holds fewer names, the indexing
                ' throws and the Catch returns False.
                For aj = 0 To UBound(asAportesEstudio)
                    If caAportac("NomAport")(aj) <> asAportesEstudio(aj) Then
                        ' A name mismatch is only a warning, and the expected name is appended to
                        ' the message.
                        RevisaError(TipoResultadoRevision.Avisos, 607, asAportesEstudio(aj))
                    End If
                Next aj

                ' The file may carry more contaminant columns than required, but not fewer.
                If caAportac("NumCont") < MiContGesc Then
                    RevisaError(TipoResultadoRevision.ErroresFatales, 608)
                End If
                caAportac = Nothing

            End If

        Catch ex As Exception
            ' Any failure while reading or querying ends here. Escenario then logs 602.
            Return False
        End Try
        mAboEsp = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Logs one message line and raises pInfoErr when the new severity is worse than the current
    ''' one.
    ''' </summary>
    Private Sub RevisaError(ByRef aiErr As TipoResultadoRevision, ByRef aiTxt As Integer, Optional ByVal asMas As String = "")
        ' Indexed by the severity's numeric value: only 1 to 3 have a prefix, and 0 gives an empty
        ' one.
        Dim asErrs() As String = New String(3) {}

        asErrs(1) = "Aviso: "
        asErrs(2) = "Sin definir: "
        asErrs(3) = "Error: "

        ' Each line reads prefix, element label, colon, then the text from MSG.
        msMsgErr = msMsgErr & asErrs(aiErr) & msElem & ": " & MSG(aiTxt)
        ' Extra text goes straight after the message, with its own line break, so such entries end
        ' with a blank line.
        If asMas <> "" Then msMsgErr = msMsgErr & asMas & vbNewLine
        msMsgErr = msMsgErr & vbNewLine

        ' Keeps the highest severity, so a later warning never lowers an earlier fatal error.
        If pInfoErr < aiErr Then pInfoErr = aiErr
    End Sub

    ''' <summary>
    ''' Looks up message text by code through the clsFunciones instance held in mCF.
    ''' </summary>
    Private Function MSG(ByVal cod As Integer) As String
        Return mCF.msg(cod)
    End Function

End Class
