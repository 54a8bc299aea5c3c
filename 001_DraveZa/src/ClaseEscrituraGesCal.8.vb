' Writes the water-quality blocks of a text file through the shared writer `wr`, with data read
' through `mCL`. `EscribirCondInic` first calls `listaConts`, which builds the contaminant header
' and fills the code array. It then uses that array to order every value column written by
' `datosCondInicporTipo`, `condInic` and `condInicTomas`. `EscribirIndicAlarma` fills threshold
' slots in that same contaminant order. `EscribirCurvasTemp` writes modulation curves, `numsCurva`
' turns curve ids into 1-based series positions, and `RevisaDato` maps empty or -1 values to 0.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Partial Friend Class ClaseEscrituraGesCal

    ''' <summary>
    ''' Writes its sections in a fixed order: diffuse loads for conductions, sediment flow for
    ''' reservoirs, then initial conditions for aquifers, reservoirs, hypolimnia, treatment/return
    ''' elements and intakes. Each section except the first two is preceded by the contaminant
    ''' header line.
    ''' </summary>
    Friend Sub EscribirCondInic(ByVal anTox As Integer, ByRef DatGeneralConducc As DataTable, ByRef DatGeneralEmbal As DataTable, ByRef DatCargaContDifusa As DataTable, ByRef DatCondInicial As DataTable, ByRef DatDepuracion As DataTable)
        'nov2012 lista contaminantes
        Dim vcods(100) As Integer
        ' listaConts resizes vcods through ByRef, so after this call the array holds exactly the
        ' selected codes plus one trailing 0. The writers skip that trailing slot because they
        ' only use codes greater than zero.
        Dim slistacont As String = listaConts(vcods)
        ' The toxic concentrations are read once and shared by every section; their values are
        ' appended after the regular contaminants when anTox > 0.
        Dim DTtox As DataTable = mCL.LeerTabla("MCTX_Concentraciones", -1, "", "")

        wr.WriteLine(My.Resources.Gesc_DatDifusos)
        wr.Write(datosCondInicporTipo(55, slistacont, vcods, mDTConds, DatGeneralConducc, DatCargaContDifusa, anTox, DTtox))
        wr.WriteLine(My.Resources.Gesc_FlujoSedEmb)
        wr.Write(datosCondInicporTipo(12, slistacont, vcods, mDTEmb, DatGeneralEmbal, DatCargaContDifusa, anTox, DTtox))
        wr.WriteLine(My.Resources.Gesc_DatoCondInic)
        wr.WriteLine(My.Resources.Gesc_Acuif)
        wr.WriteLine(slistacont)
        Dim DTe As DataTable = mCL.leerTipoEnTAuxEscElem(110, -1)
        wr.Write(condInic(110, vcods, DTe, DatCondInicial, anTox, DTtox))
        wr.WriteLine(My.Resources.Gesc_Emb)
        wr.WriteLine(slistacont)
        ' Reservoirs (12) and hypolimnia (13) use the same element table; condInic tells them
        ' apart only by the column it reads, carga1 versus cargaHipo.
        wr.Write(condInic(12, vcods, mDTEmb, DatCondInicial, anTox, DTtox))
        wr.WriteLine(My.Resources.Gesc_ConcHipo)
        wr.WriteLine(slistacont)
        wr.Write(condInic(13, vcods, mDTEmb, DatCondInicial, anTox, DTtox))
        wr.WriteLine(My.Resources.Gesc_ElemDepurCont)
        wr.WriteLine(My.Resources.Gesc_ElemRetorno)
        wr.WriteLine(slistacont)
        Dim DTd As DataTable = mCL.leerTipoEnTAuxEscElem(90, -1)
        wr.Write(condInic(90, vcods, DTd, DatDepuracion, anTox, DTtox))
        wr.WriteLine(My.Resources.Gesc_Tomas)
        wr.WriteLine(slistacont)
        ' Intakes are not given an element table; condInicTomas finds them itself under each
        ' type-30 element.
        wr.Write(condInicTomas(40, vcods, DatDepuracion, anTox, DTtox))
    End Sub
    ''' <summary>
    ''' Returns a block whose first line is the number of selected rows, followed by a title line
    ''' and one line per selected element: name (omitted for reservoirs), ordinal, one load per
    ''' contaminant code and, optionally, toxic values.
    ''' </summary>
    Private Function datosCondInicporTipo(ByVal aiTipElem As Integer, ByVal asTits As String, ByRef aiCods() As Integer,
                                                    ByRef adtElems As DataTable, ByRef adtSelec As DataTable, ByRef adtCarga As DataTable,
                                                    ByVal anTox As Integer, ByRef adtTox As DataTable) As String
        'modificado nov2012. admite lista del elemento completa
        Dim vsSelec As String = IIf(aiTipElem = 55, "SimulaContDifusa", "SimulaFlujoSedimentos")
        ' The selection flag depends on the section: SimulaContDifusa for type 55 and
        ' SimulaFlujoSedimentos for everything else.
        Dim nRows As Integer = adtSelec.Select(vsSelec & "=true").Length
        Dim s As String = nRows.ToString & vbCrLf
        s = s & cCom("NumElem") & " " & asTits & vbCrLf
        Dim rw As DataRow

        Dim iSel As Integer = 0
        For Each r As DataRow In adtElems.Rows
            Dim iElem As Integer = r("CodElemento")
            ' iSel counts every element in adtElems, selected or not, so the ordinal written is
            ' the element's position in the full list. For example, the third element is written
            ' as 3 even if the first one is not selected.
            iSel = iSel + 1
            ' Remembers the text length so that a failing element can be rolled back without
            ' leaving a partial line.
            Dim nLen As Integer = s.Length
            Try
                ' A missing gtCodOrigen row or a missing load row raises an exception. The catch
                ' then restores s, reports the element type and code, and moves on to the next
                ' element.
                If adtSelec.Select("gtCodOrigen=" & iElem)(0)(vsSelec) Then
                    If aiTipElem <> 12 Then s = s & r("NomElem") & vbCrLf
                    s = s & iSel.ToString
                    For i = 0 To aiCods.Length - 1
                        If aiCods(i) > 0 Then
                            rw = adtCarga.Select("CodOrigen=" & iElem & " and TipoContam=" & aiCods(i))(0)
                            s = s & " " & rw("carga")
                        End If
                    Next
                    If anTox > 0 Then
                        ' Toxic values are taken in IdCont order to match the toxic names that
                        ' listaConts appends at the end of the header.
                        For Each rw In adtTox.Select("CodElemento=" & iElem, "IdCont")
                            s = s & " " & rw("Valor")
                        Next
                    End If
                    s = s & vbCrLf
                End If
            Catch ex As Exception
                s = s.Substring(0, nLen)
                MsgBox(String.Format(My.Resources.Ges_errDatosInic, aiTipElem, iElem))
            End Try
        Next
        Return s
    End Function

    ''' <summary>
    ''' Returns the space-separated contaminant names and fills cods in the same order: temperature
    ''' (1), arbitrary contaminants (IdCont &gt; 9, ascending), then 2–3 with dissolved oxygen, 4–6
    ''' with nitrogen, and 7–9 with phytoplankton. Each group depends on the one before it. Example:
    ''' temperature on, contaminants 10 and 11, dissolved oxygen on without nitrogen gives cods =
    ''' {1,10,11,2,3,0}.
    ''' </summary>
    Private Function listaConts(ByRef cods() As Integer) As String
        '-----------------------------------------------------------------------------------
        '   
        '   Elabora la cadena con los nombres de los contaminantes en la simulacion de Calidad (arbitrarios menos OD)
        '           Modificado diciembre 2012 para que use los nombres de los contaminantes  de GC
        '   
        '-----------------------------------------------------------------------------------
        Dim r As DataRow
        Dim slista As String = ""
        Dim DTgen As DataRow = mCL.LeerTabla("MC_DatosGenerales", -1, "", "").Rows(0)
        Dim DTcont As DataTable = mCL.LeerTabla("McDatosGeneralesContaminantes", -1, "", "")
        Dim i As Integer = 0
        'modificado junio2013: hay modelo de temp
        If DTgen("ModTemper") Then
            slista = cCom(DTcont.Select("IdCont=1")(0)("NombreContaminante"))
            cods(i) = 1
            i = i + 1
        End If
        '
        For Each r In DTcont.Select("Idcont>9", "IdCont")
            slista = slista & " " & cCom(r("NombreContaminante"))
            cods(i) = r("IdCont")
            i = i + 1
        Next

        If DTgen("ModOD") Then
            slista = slista & " " & cCom(DTcont.Select("IdCont=2")(0)("NombreContaminante"))
            cods(i) = 2
            i = i + 1
            slista = slista & " " & cCom(DTcont.Select("IdCont=3")(0)("NombreContaminante"))
            cods(i) = 3
            i = i + 1
            If DTgen("ModNitrogeno") Then
                slista = slista & " " & cCom(DTcont.Select("IdCont=4")(0)("NombreContaminante"))
                cods(i) = 4
                i = i + 1
                slista = slista & " " & cCom(DTcont.Select("IdCont=5")(0)("NombreContaminante"))
                cods(i) = 5
                i = i + 1
                slista = slista & " " & cCom(DTcont.Select("IdCont=6")(0)("NombreContaminante"))
                cods(i) = 6
                i = i + 1
                If DTgen("ModFito") Then
                    slista = slista & " " & cCom(DTcont.Select("IdCont=7")(0)("NombreContaminante"))
                    cods(i) = 7
                    i = i + 1
                    slista = slista & " " & cCom(DTcont.Select("IdCont=8")(0)("NombreContaminante"))
                    cods(i) = 8
                    i = i + 1
                    slista = slista & " " & cCom(DTcont.Select("IdCont=9")(0)("NombreContaminante"))
                    cods(i) = 9
                    i = i + 1
                End If
            End If
        End If
        ' ReDim Preserve cods(i) keeps indices 0..i, so one extra zero slot remains after the last
        ' code. Callers only use codes greater than zero.
        ReDim Preserve cods(i)
        ' Toxic names are added to the header only; their codes are not put in cods because their
        ' values come from MCTX_Concentraciones instead.
        If CInt(DTgen("NumToxicos")) > 0 Then
            DTcont = mCL.LeerTabla("MCTX_DatosGenerales", -1, "IdCont", "")
            For Each r In DTcont.Rows
                slista = slista & " " & cCom(r("NombreContaminante"))
            Next
        End If
        Return slista
    End Function
    ''' <summary>
    ''' Produces one line per element of adtElems with no name or ordinal. Each line holds one value
    ''' per contaminant code, then the toxic values. A contaminant with no row for that element is
    ''' written as 0 instead of failing.
    ''' </summary>
    Private Function condInic(ByVal aiTipElem As Integer, ByRef aiCods() As Integer,
                                ByRef adtElems As DataTable, ByRef adtConc As DataTable,
                                ByVal anTox As Integer, ByVal adtTox As DataTable)
        Dim s As String = ""
        Dim rw As DataRow
        Dim id As Integer
        ' The value column depends on the element type: cargaHipo for hypolimnia (13), concSalida
        ' for types 90 and 40, and carga1 otherwise, which includes aquifers and reservoirs.
        Dim sTipoSal As String = "carga1"
        If aiTipElem = 13 Then sTipoSal = "cargaHipo"
        If aiTipElem = 90 Or aiTipElem = 40 Then sTipoSal = "concSalida"

        Try
            For Each r As DataRow In adtElems.Rows
                id = r("CodElemento")
                For i = 0 To aiCods.Length - 1
                    If aiCods(i) > 0 Then
                        Try
                            rw = adtConc.Select("codOrigen=" & id & " and TipoContam=" & aiCods(i))(0)
                            s = s & " " & rw.Item(sTipoSal)
                        Catch ex As Exception
                            s = s & " 0"
                        End Try
                    End If
                Next
                If anTox > 0 Then
                    For Each rw In adtTox.Select("CodElemento=" & id, "IdCont")
                        s = s & " " & rw("Valor")
                    Next
                End If
                s = s & vbCrLf
            Next
        Catch ex As Exception
            ' Any failure outside the per-value lookup stops the whole section. It is rethrown
            ' with the routine name and the element code reached so far.
            Throw New Exception(String.Format(My.Resources.Ges_errCondIni, "condInic", id) & vbCrLf & ex.ToString)
        End Try
        Return s
    End Function
    ''' <summary>
    ''' Same line format as condInic, always reading concSalida. Elements come from type 40, grouped
    ''' under each type-30 element in the order those are read.
    ''' </summary>
    Private Function condInicTomas(ByVal aiTipElem As Integer, ByRef aiCods() As Integer,
                                 ByRef adtConc As DataTable,
                                 ByVal anTox As Integer, ByVal adtTox As DataTable)
        Dim s As String = ""
        Dim rw As DataRow
        Dim id As Integer
        Dim sTipoSal As String = "concSalida"
        Dim dtTomas As DataTable = mCL.leerTipoEnTAuxEscElem(30, -1)
        Try
            For Each rw1 As DataRow In dtTomas.Rows
                ' Passes the type-30 element's code as the second argument, where other callers
                ' pass -1, so that only the type-40 rows tied to that element are returned.
                Dim dt As DataTable = mCL.leerTipoEnTAuxEscElem(40, rw1("CodElemento"))
                For Each r As DataRow In dt.Rows
                    id = r("CodElemento")
                    For i = 0 To aiCods.Length - 1
                        If aiCods(i) > 0 Then
                            Try
                                rw = adtConc.Select("codOrigen=" & id & " and TipoContam=" & aiCods(i))(0)
                                s = s & " " & rw.Item(sTipoSal)
                            Catch ex As Exception
                                s = s & " 0"
                            End Try
                        End If
                    Next
                    If anTox > 0 Then
                        For Each rw In adtTox.Select("CodElemento=" & id, "IdCont")
                            s = s & " " & rw("Valor")
                        Next
                    End If
                    s = s & vbCrLf
                Next
            Next
        Catch ex As Exception
            Throw New Exception(String.Format(My.Resources.Ges_errCondIni, "condInicTomas", id) & vbCrLf & ex.ToString)
        End Try
        Return s
    End Function

    ''' <summary>
    ''' Writes the quality alarm block: the count, then for each alarm of scenario Esce its name, a
    ''' line with codElemMide and a group ordinal plus the tipo, and a line with one threshold per
    ''' contaminant.
    ''' </summary>
    Friend Sub EscribirIndicAlarma(ByVal datAlarm As DataTable, ByVal datUmbral As DataTable, ByVal Esce As Integer, ByVal datEle As DataTable)
        '---------------------------------------------------------------------------------------------
        '
        '   Escribe el bloque Indicadores de calidad
        '   diciembre 2012: coordinado con nombres de contaminantes de GesCal
        '---------------------------------------------------------------------------------------------
        Dim rA, rU As DataRow
        Dim i As Integer
        Dim IAlarma As IAlarma
        ' numcont counts the fixed contaminants 1–9 left out of the simulation. Temperature adds 1
        ' when it is off. Dissolved oxygen with nitrogen adds 3 (codes 7–9), dissolved oxygen
        ' alone adds 6, and no dissolved oxygen adds 8.
        Dim contOD, contHipol, contEpil, contSedim, numcont As Integer
        IAlarma = New IAlarma
        contOD = 0
        contHipol = 0
        contEpil = 0
        contSedim = 0
        'calcula numero de contaminantes a escribir en indicador
        If ModTemp Then
            wr.Write(My.Resources.Gesc_Etiq_Temp)
        Else
            numcont = numcont + 1
        End If
        If ModOD Then
            If ModNitrogeno Then
                numcont = numcont + 3
            Else
                numcont = numcont + 6
            End If
        Else
            numcont = numcont + 8
        End If
        ' Indices 0..9+numContArbi-numcont are allocated once. The array is filled for each alarm
        ' without being cleared, so a slot keeps the value last assigned to it.
        ReDim IAlarma.vecUmbral(9 + numContArbi - numcont)
        '
        wr.Write(My.Resources.Gesc_IndicAlarmCalidad)
        wr.WriteLine()
        ' The count written covers every row of datAlarm, while the loop below writes only the
        ' rows whose CodEscenario equals Esce.
        wr.Write(datAlarm.Rows.Count)
        wr.WriteLine()
        wr.Write(My.Resources.Gesc_DescrIndicadores)
        wr.WriteLine()
        If datAlarm.Rows.Count > 0 Then
            For Each rA In datAlarm.Rows
                If rA("CodEscenario") = Esce Then
                    wr.Write(rA("nombre"))
                    wr.WriteLine()
                    '
                    wr.Write(rA("codElemMide"))
                    ' Codes 1–5 share one running ordinal, and 6, 7 and 8 each have their own. For
                    ' example, the second alarm measured at code 6 is written as "6 2". Other
                    ' codes get no ordinal.
                    If rA("codElemMide") > 0 And rA("codElemMide") < 6 Then
                        contEpil = contEpil + 1
                        wr.Write(" ")
                        wr.Write(contEpil)
                    ElseIf rA("codElemMide") = 6 Then
                        contHipol = contHipol + 1
                        wr.Write(" ")
                        wr.Write(contHipol)
                    ElseIf rA("codElemMide") = 7 Then
                        contSedim = contSedim + 1
                        wr.Write(" ")
                        wr.Write(contSedim)
                    ElseIf rA("codElemMide") = 8 Then
                        contOD = contOD + 1
                        wr.Write(" ")
                        wr.Write(contOD)
                    End If
                    wr.Write(" ")
                    wr.Write(rA("tipo"))
                    wr.WriteLine()
                    '
                    For Each rU In datUmbral.Rows
                        If rA("CodOrigen") = rU("CodOrigen") And rA("CodEscenario") = rU("CodEscenario") And rA("CodEscenario") = Esce Then
                            ' Slot mapping follows the listaConts order: code 1 goes to slot 0,
                            ' and code 10 and up go to slot code−9. Codes 2–9 go after the
                            ' arbitrary contaminants, at code+numContArbi−1. With two arbitrary
                            ' contaminants, 10→1, 11→2 and 2→3.
                            If rU("TipoContam") = 1 Then
                                IAlarma.vecUmbral(0) = rU("umbral")
                            End If
                            If rU("TipoContam") > 9 Then
                                IAlarma.vecUmbral(rU("TipoContam") - 9) = rU("umbral")
                            End If
                            If rU("TipoContam") > 1 And rU("TipoContam") < 10 Then
                                IAlarma.vecUmbral(rU("TipoContam") + numContArbi - 1) = rU("umbral")
                            End If
                        End If
                    Next
                    'escribe resto contaaminantes hasta el ultimo
                    For i = 0 To 7 + numContArbi - numcont
                        wr.Write(IAlarma.vecUmbral(i))
                        wr.Write(" ")
                    Next
                    wr.Write(IAlarma.vecUmbral(i))
                    wr.WriteLine()
                    '
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The count line uses numC as given by the caller; rows are then filtered by scenario, so the
    ''' two are not cross-checked. Each matching curve is written as a name line followed by twelve
    ''' values from October through September.
    ''' </summary>
    Friend Sub EscribirCurvasTemp(ByVal DatCurvas As DataTable, ByVal numC As Integer, ByVal Esce As Integer)
        '---------------------------------------------------------------------------------------------
        '   (Septiembre 2010 prg100 )
        '   Escribe el bloque Tablas de modulacion de la temperatura :
        '   Nombre de la serie 
        '       "Oct","Nov","Dic","Ene","Feb","Mar",
        '        Abr... Jul y por ultimo End.
        '       Una serie por linea
        '---------------------------------------------------------------------------------------------
        Dim rw As DataRow
        wr.WriteLine(My.Resources.Gesc_CurvMod)
        wr.WriteLine(numC)
        wr.WriteLine(My.Resources.Etiq_Meses)
        For Each rw In DatCurvas.Rows
            If rw("CodEscenario") = Esce Then
                wr.WriteLine(cCom(rw("NomCurva")))
                wr.Write(rw("oct"))
                wr.Write(" ")
                wr.Write(rw("nov"))
                wr.Write(" ")
                wr.Write(rw("dic"))
                wr.Write(" ")
                wr.Write(rw("ene"))
                wr.Write(" ")
                wr.Write(rw("feb"))
                wr.Write(" ")
                wr.Write(rw("mar"))
                wr.Write(" ")
                wr.Write(rw("abr"))
                wr.Write(" ")
                wr.Write(rw("may"))
                wr.Write(" ")
                wr.Write(rw("jun"))
                wr.Write(" ")
                wr.Write(rw("jul"))
                wr.Write(" ")
                wr.Write(rw("ago"))
                wr.Write(" ")
                wr.Write(rw("sep"))
                wr.WriteLine()
            End If
        Next
    End Sub

    Friend Sub EscribeEsto(ByVal as1 As String)
        wr.WriteLine(as1)
    End Sub

    ''' <summary>
    ''' Returns, for each element of the requested kind in the current scenario, the 1-based
    ''' position of its curve id among that scenario's curves ordered by id. For example, if the
    ''' curve ids are 4, 7 and 9, a reference to 7 is written as " 2".
    ''' </summary>
    Private Function numsCurva(ByVal aTabla As Object, ByVal aCampo As Object, ByVal aIelem As Object) As String
        '-----------------------------------------------------------------------------------
        '   para un elemento aia con el campo aCampo-de la tabla aTabla
        '       busca la referencia a la curva de modulacion
        '-----------------------------------------------------------------------------------
        Dim sNums As String = ""
        Dim strSQL As String
        Dim dt1 As DataTable
        Dim r1 As DataRow
        Dim i, j, izq As Integer
        Dim dt2 As DataTable
        strSQL = "SELECT NomElem," & aCampo _
        & " FROM TAuxEscElem INNER JOIN " & aTabla _
        & " ON (TAuxEscElem.CodElemento=" & aTabla & ".gtCodOrigen)" _
        & " AND (TAuxEscElem.CodEscenario=" & aTabla & ".CodEscenario) " _
        & "WHERE "
        ' Type codes are mapped as follows: 50 means types 50–54, 1201 and 1202 mean type-12
        ' elements with EpiHipolimnion true or false, and any other value is an exact type.
        If aIelem = 50 Then
            strSQL = strSQL & "(CodTipoElem)>=50 And (CodTipoElem)<=54 "
        ElseIf aIelem = 1201 Then
            strSQL = strSQL & "(codTipoElem)=12 and EpiHipolimnion=true"
        ElseIf aIelem = 1202 Then
            strSQL = strSQL & "(codTipoElem)=12 and EpiHipolimnion=false"
        Else
            strSQL = strSQL & "(codTipoElem)=" & aIelem
        End If
        ' Ordering by CodTipoElem and NumUser fixes the order in which the positions appear in the
        ' returned text.
        strSQL = strSQL & " and TAuxEscElem.CodEscenario=" & mCL.Escenario & " ORDER BY CodTipoElem, NumUser"
        dt1 = mCL.dtConsultaBD(strSQL)
        ' por cada elemento de dt1 ponemos a izq. de curva de modulacion el numero de serie de dt2
        dt2 = mCL.dtConsultaBD("SELECT id FROM MC_curvasModulacion" & " WHERE CodEscenario=" & mCL.Escenario & " ORDER BY id")
        For i = 0 To dt1.Rows.Count - 1
            With dt1.Rows(i)
                izq = .Item(aCampo)
            End With
            ' An element whose curve id is not found appends nothing, so the result can hold fewer
            ' numbers than there are elements.
            For j = 1 To dt2.Rows.Count
                If izq = dt2.Rows(j - 1).Item(0) Then
                    sNums = sNums & " " & j
                End If
            Next

        Next
        Return sNums
    End Function


    ''' <summary>
    ''' Returns Integer 0 when the value's text is empty, or when it is "-1" and pruebaMenos1 is
    ''' True (the default). Otherwise it returns the value's text as a String.
    ''' </summary>
    Private Function RevisaDato(ByVal aDato As Object, Optional ByVal pruebaMenos1 As Boolean = True) As Object
        Dim sS As String = aDato.ToString
        If sS = "" Then
            RevisaDato = 0
        ElseIf sS = "-1" And pruebaMenos1 Then
            RevisaDato = 0
        Else
            RevisaDato = sS
        End If
    End Function


End Class
