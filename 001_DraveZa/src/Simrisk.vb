Imports System.IO

''' <summary>
''' Builds the input files for a Simrisk run in the folder msPathEsc: simrisk.vol and simrisk.dat,
''' punteo.dat, and GENESIS.dat with GENESIS.ini. Each public method returns a message string
''' instead of throwing: it is empty on success and holds exception text or warnings otherwise.
''' </summary>
Public Class Simrisk
    Implements IDisposable

    ''' <summary>
    ''' Every database query here goes through mEscSimges.mCL, and mEscSimges.version selects format
    ''' variants. The public methods call EscribeSimges or IniciaDatos on it before any private
    ''' writer runs.
    ''' </summary>
    Dim mEscSimges As New simges
    Dim mCEsc As New clsFunciones
    Dim mbInfoEstado As Boolean = False
    ''' <summary>
    ''' Collects warnings from restrGruposIsop. Nothing here resets it, so a second call on the same
    ''' instance returns the earlier warnings again.
    ''' </summary>
    Dim msInfoEstado As String

    ''' <summary>
    ''' VB evaluates the concatenation left to right: the Simges files first, then simrisk.vol, then
    ''' simrisk.dat. msInfoEstado is read last, so warnings raised while writing simrisk.dat are
    ''' included. Each part contributes an empty string when it succeeds.
    ''' </summary>
    Public Function EscribeSimrisk(ByVal asBD As String, ByVal aiEscenario As Integer) As String
        mEscSimges.paraSimrisk = True
        EscribeSimrisk = mEscSimges.EscribeSimges(asBD, aiEscenario) & escribeVolIni() & escribeDatGen() & msInfoEstado
    End Function


    ''' <summary>
    ''' Writes simrisk.vol in two passes. Each reservoir (type 12) gets a name line and its stored
    ''' volume for the simulation start month. Each aquifer (type 110) then gets one or more initial
    ''' volumes. On error it returns a newline, the current element name in nE, and the exception
    ''' text; Using still closes the file, so a partial file may remain.
    ''' </summary>
    Private Function escribeVolIni() As String
        Dim mdrFilas As DataRow, mdrDatosHidro As DataTable, mdrDatosHidro2 As DataTable, mdt As DataTable
        Dim numPeriodos As Integer, v As Single, vInicial As Single
        Dim numVols As Integer
        Dim nE As String = ""

        escribeVolIni = ""

        Try
            mdrDatosHidro = mEscSimges.mCL.leerTipoEnTAuxEscElem(12, -1)

            ' numPeriodos holds the simulation start year and numMeses the start month. Together
            ' they select the history row, which is TipoDato 201 for reservoir volumes.
            mdrDatosHidro2 = mEscSimges.mCL.dtConsultaBD("select RKAnioInicioSimulacion,RKMesInicioSimulacion from ArchivosSimulacion where CodEscenario=" & mEscSimges.mCL.Escenario)
            numPeriodos = Val(mdrDatosHidro2.Rows(0).Item(0))
            Dim numMeses As Integer = Val(mdrDatosHidro2.Rows(0).Item(1))
            Using swVIni As StreamWriter = New StreamWriter(msPathEsc & "simrisk.vol")
                'VOLUMENES DE LOS EMBALSES
                For Each mdrFilas In mdrDatosHidro.Rows
                    nE = mdrFilas("NomElem")
                    swVIni.WriteLine(cCom(mdrFilas("NomElem").ToString))
                    ' RevisaDato writes 0 when the query returns an empty string or "-1".
                    swVIni.WriteLine(RevisaDato(mEscSimges.mCL.sConsultaBD("select Valor from TAuxMensualHistor where CodEscenario=" & mEscSimges.mCL.Escenario & " and CodElemento=" & mdrFilas("CodElemento") & " and Annio=" & numPeriodos & " and Mes=" & numMeses & " and TipoDato=201")))
                Next

                'VOLUMENES DE LOS ACUIFEROS
                mdrDatosHidro = mEscSimges.mCL.leerTipoEnTAuxEscElem(110, -1)
                For Each mdrFilas In mdrDatosHidro.Rows
                    nE = mdrFilas("NomElem")
                    ' Types 113, 115, 116 and 117 have one initial volume per AcuifEstadoInicial
                    ' row, ordered by IndiceAutovalor. An aquifer of these types with no rows gets
                    ' no volume lines. Any other type has exactly one volume, with aVInicial as
                    ' its fallback.
                    Select Case mdrFilas("CodTipoElem")
                        Case 113, 115, 116, 117 'capar as reservas para cada volume inicial, nsa despois a DataTable
                            mdt = mEscSimges.mCL.dtConsultaBD("select * from AcuifEstadoInicial where CodEscenario=" & mEscSimges.mCL.Escenario & " and CodElemento=" & mdrFilas("CodElemento") & " order by IndiceAutovalor")
                            numVols = mdt.Rows.Count
                        Case Else
                            numVols = 1
                            vInicial = Val(mEscSimges.mCL.sConsultaBD("select aVInicial from Acuiferos where  CodEscenario=" & mEscSimges.mCL.Escenario & " and CodElemento=" & mdrFilas("CodElemento")))
                    End Select

                    ' History codes above 1100 hold the initial aquifer volumes: volume i is
                    ' TipoDato 1100+i, so the second volume is read from 1102.
                    mdrDatosHidro2 = mEscSimges.mCL.dtConsultaBD("select * from TAuxMensualHistor where CodEscenario=" & mEscSimges.mCL.Escenario & " and CodElemento=" & mdrFilas("CodElemento") & " and Annio=" & numPeriodos & " and Mes=" & numMeses & " and TipoDato>1100 order by TipoDato")
                    For i = 1 To numVols
                        swVIni.WriteLine(cCom(mdrFilas("NomElem").ToString & ": v" & i))
                        Try
                            ' When no row matches, Select returns an empty array and indexing it
                            ' throws. The Catch is therefore the normal fallback path, taking the
                            ' same-index AcuifEstadoInicial value or aVInicial.
                            v = mdrDatosHidro2.Select("TipoDato=" & 1100 + i)(0).Item("Valor")
                        Catch
                            Select Case mdrFilas("CodTipoElem")
                                Case 113, 115, 116, 117 'capar as reservas para cada volume inicial, nsa despois a DataTable
                                    v = mdt.Select("IndiceAutovalor=" & i)(0).Item("Valor")
                                Case Else
                                    v = vInicial
                            End Select
                        End Try
                        swVIni.WriteLine(RevisaDato(v))
                    Next

                Next

                swVIni.Close()
            End Using
        Catch ex As Exception
            Return vbCrLf & nE & " : " & ex.ToString
        End Try

        Return ""

    End Function

    ''' <summary>
    ''' Writes simrisk.dat in Latin-1 (code page 28591), section by section, so the order of these
    ''' calls is the file layout. Returns an empty string or a newline plus the exception text.
    ''' </summary>
    Private Function escribeDatGen() As String

        Dim mdrSimrisk As DataTable

        Try
            Using swRisk As StreamWriter = New StreamWriter(msPathEsc & "simrisk.dat", False, System.Text.Encoding.GetEncoding(28591))
                mdrSimrisk = mEscSimges.mCL.dtConsultaBD("select * from Escenario where CodEscenario=" & mEscSimges.mCL.Escenario)
                swRisk.WriteLine(cCom(mdrSimrisk.Rows(0).Item("NomModelo")))
                swRisk.WriteLine(cCom(mdrSimrisk.Rows(0).Item("NomEscenario")))
                swRisk.WriteLine(fechasSimulacion()) 'en ArchivosSimulacion
                swRisk.WriteLine(restrGruposIsop())
                swRisk.Write(datosEmbalses())
                swRisk.Write(datosDemandas())
                swRisk.Write(datosCentrales())
                ' A single-line If applies to every colon-separated statement, so both the
                ' [ACUIFEROS] header and the aquifer data appear only when version >= 3.039.
                If mEscSimges.version >= 3.039 Then swRisk.WriteLine("[ACUIFEROS]") : swRisk.Write(datosAcuiferos())
                swRisk.WriteLine("[INDICADORES ALARMA]")
                ' The alarm section reuses the reservoir writer with element type 100 and
                ' statistic codes 706/705 instead of 12 and 702/701.
                swRisk.Write(datosEmbalses(True))
                swRisk.Close()

            End Using
        Catch ex As Exception
            Return vbCrLf & ex.ToString
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Returns "startMonth startYear endMonth endYear numberOfSimulations". The end is the last
    ''' month of a run of RKMesesSimulacion months.
    ''' </summary>
    Private Function fechasSimulacion() As String
        'para que diga el perÍodo thistórico de simulación
        Dim m2Escenario As DataTable = mEscSimges.mCL.dtConsultaBD("select * from ArchivosSimulacion where CodEscenario=" & mEscSimges.mCL.Escenario)
        Dim numPeriodos, numMeses As Integer

        numPeriodos = Val(m2Escenario.Rows(0).Item("RKAnioInicioSimulacion"))
        numMeses = Val(m2Escenario.Rows(0).Item("RKMesInicioSimulacion"))
        fechasSimulacion = numMeses & " " & numPeriodos & " "
        numMeses += Val(m2Escenario.Rows(0).Item("RKMesesSimulacion")) - 1
        ' Example: start month 10 of year Y with 24 months gives 10+23 = 33. The year becomes
        ' Y+Int(33/12) = Y+2 and the month 33 Mod 12 = 9, so the run ends in month 9 of Y+2.
        numPeriodos += Int(numMeses / 12)
        numMeses = numMeses Mod 12
        ' A multiple of 12 gives Mod 0, which means December of the previous year. For instance,
        ' start month 1 with 12 months gives 12: the year first rises by 1, then this line resets
        ' it to month 12 of the start year.
        If numMeses = 0 Then numMeses = 12 : numPeriodos -= 1

        fechasSimulacion = fechasSimulacion & numMeses & " " & numPeriodos & " " & Val(m2Escenario.Rows(0).Item("RKNumeroSimulaciones"))

    End Function

    ''' <summary>
    ''' Writes the isopriority groups. The first line is the group count excluding the first row,
    ''' then one line of group numbers, one line of their coefficients, and finally the CoefRestr of
    ''' the first row. Example: rows (-1000, 0), (1, 0.5), (2, 0.3) give "2", "1 2 ", "0.5 0.3 ",
    ''' "0".
    ''' </summary>
    Private Function restrGruposIsop() As String
        Dim tsql As String = "select NGrupo,CoefRestr from RK_Isop where CodEscenario=" & mEscSimges.mCL.Escenario & " ORDER BY NGrupo"
        Dim dt As DataTable = mEscSimges.mCL.dtConsultaBD(tsql)
        ' With fewer than two groups the table is filled from the demand priorities, then re-read.
        If dt.Rows.Count < 2 Then rellenaRK_Isop(dt) : dt = mEscSimges.mCL.dtConsultaBD(tsql)
        ' If it is still short, a warning is added to msInfoEstado and an empty line is written in
        ' place of the block.
        If dt.Rows.Count < 2 Then msInfoEstado += My.Resources.SRK_isoprioritarios & vbCrLf : mbInfoEstado = True : Return ""
        Dim tsSal As String = dt.Rows.Count - 1 & vbCrLf
        For i = 1 To dt.Rows.Count - 1
            tsSal = tsSal & dt.Rows(i).Item(0).ToString & " "
        Next
        tsSal &= vbCrLf
        For i = 1 To dt.Rows.Count - 1
            tsSal = tsSal & dt.Rows(i).Item(1).ToString & " "
        Next
        tsSal = tsSal & vbCrLf & dt.Rows(0).Item("CoefRestr").ToString
        Return tsSal
    End Function

    ''' <summary>
    ''' Writes one block per reservoir: a name line, the count and values of statistic nTDS, then
    ''' the values of statistic nTDS-1. With IAlarma the same layout is written for the
    ''' alarm-indicator elements.
    ''' </summary>
    Private Function datosEmbalses(Optional ByVal IAlarma As Boolean = False) As String
        Dim dt As DataTable
        Dim rfila As DataRow, numVals As Integer, tSQL As String
        Dim tsSal As String = ""

        'codigo repetido no simrisk para emebalses e acuiferos
        Dim nTD As Integer = 12
        Dim nTDS As Integer = 702
        If IAlarma Then nTD = 100 : nTDS = 706
        dt = mEscSimges.mCL.leerTipoEnTAuxEscElem(nTD, -1)

        For Each rfila In dt.Rows
            'En simulación no se escriben embalses de corrección; en simges siempre
            If IAlarma And mEscSimges.version > 3.049 AndAlso rfila("tipoElemento") = 20 Then
                Continue For
            End If
            'embalses
            tsSal = tsSal & cCom(rfila(IIf(IAlarma, "gtNombre", "NomElem")).ToString) & vbCrLf
            'Datos do rk_estadisticas
            tSQL = "Select * from RK_Estadisticas where " & _
                    "CodEscenario=" & GlobalGescal.Escenario & " and CodElemento=" & rfila("CodElemento").ToString & " and TipoDato=" & nTDS & " order by Valor"
            dt = mEscSimges.mCL.dtConsultaBD(tSQL)

            ' si o numero de datos e menor de tres nos valores das aleatorias (versión 3<=3.4)
            If mEscSimges.version <= 3.04 AndAlso dt.Rows.Count < 3 Then
                Dim v_RK() As Single = {10, 20, 30, 40, 50, 60, 70, 80, 90, 99}
                rellenaRK_Estadisticas(rfila("CodElemento"), nTDS, v_RK)
                dt = mEscSimges.mCL.dtConsultaBD(tSQL)
            End If

            ' At most 20 values are written, and the count line already reflects that cap.
            numVals = IIf(dt.Rows.Count < 20, dt.Rows.Count, 20)
            tsSal &= numVals & vbCrLf
            numVals = 0
            For Each fRD As DataRow In dt.Rows
                numVals += 1
                tsSal &= fRD("Valor").ToString & " "
                If numVals = 20 Then Exit For
            Next
            tsSal &= vbCrLf

            tSQL = "Select * from RK_Estadisticas where " & _
                                "CodEscenario=" & GlobalGescal.Escenario & " and CodElemento=" & rfila("CodElemento").ToString & " and TipoDato=" & nTDS - 1 & " order by Valor"
            dt = mEscSimges.mCL.dtConsultaBD(tSQL)
            ' si o numero de datos e menor de tres nos valores das aleatorias  (versión 3<=3.4)
            If mEscSimges.version <= 3.04 AndAlso dt.Rows.Count < 3 Then
                Dim v_RK() As Single = {10, 20, 30, 40, 50, 60, 70, 80, 90}
                rellenaRK_Estadisticas(rfila("CodElemento"), nTDS - 1, v_RK)
                dt = mEscSimges.mCL.dtConsultaBD(tSQL)
            End If
            numVals = 0
            ' The count line for the second statistic exists only after version 3.04; older
            ' formats instead expect exactly nine values.
            If mEscSimges.version > 3.04 Then
                tsSal &= dt.Rows.Count & vbCrLf
            End If

            For Each fRD As DataRow In dt.Rows
                numVals += 1
                tsSal &= fRD("Valor").ToString & " "
            Next
            ' Pads old formats to nine values. Example: with 7 values, numVals becomes 8, and "100
            ' " is written for 8 and 9, giving nine in total.
            If mEscSimges.version <= 3.04 And numVals < 9 Then
                numVals += 1
                While numVals <= 9
                    tsSal &= "100 "
                    numVals += 1
                End While
            End If
            tsSal &= vbCrLf
        Next
        Return tsSal
    End Function

    ''' <summary>
    ''' Writes one block per demand (type 20 is used for inflows, 30 here). Each block has the name,
    ''' its RKCoefRestr, the values of statistics 704 and 703, and then every intake that delivers
    ''' to that demand.
    ''' </summary>
    Private Function datosDemandas() As String
        Dim dt, dtC As DataTable
        Dim tsSal As String = ""

        dt = mEscSimges.mCL.leerTipoEnTAuxEscElem(30, -1)

        Dim nD As Integer
        Dim rfila As DataRow
        Dim tSQL As String
        Dim aF() As Single
        Dim aF2() As Single

        For Each rFila In dt.Rows
            nD = rFila("CodElemento")
            tsSal &= cCom(rFila("NomElem").ToString) & vbCrLf
            dtC = mEscSimges.mCL.LeerTabla("DemandaCons", nD, "", "")
            ' RevisaDato turns an empty or "-1" coefficient into 0.
            tsSal &= RevisaDato(dtC.Rows(0).Item("RKCoefRestr").ToString) & vbCrLf

            Dim ndDatosA2 As Integer
            tSQL = "Select * from RK_Estadisticas where " & _
                                "CodEscenario=" & GlobalGescal.Escenario & " and CodElemento=" & nD.ToString & " and TipoDato=704 order by Valor"
            dtC = mEscSimges.mCL.dtConsultaBD(tSQL)
            ' Demands use a lower threshold than reservoirs: fewer than two values triggers the
            ' four default values on versions up to 3.04.
            If dtC.Rows.Count < 2 AndAlso mEscSimges.version <= 3.04 Then
                aF = {25, 50, 75, 98}
                rellenaRK_Estadisticas(rFila("CodElemento"), 704, aF)
                dtC = mEscSimges.mCL.dtConsultaBD(tSQL)
            End If
            ndDatosA2 = 0
            ' As with reservoirs, a count line precedes the values only after version 3.04. Demand
            ' values are not capped.
            If mEscSimges.version > 3.04 Then
                tsSal &= dtC.Rows.Count & vbCrLf
            End If
            For Each fRD As DataRow In dtC.Rows
                ndDatosA2 += 1
                tsSal &= fRD("Valor").ToString & " "

            Next
            tsSal &= vbCrLf
            tSQL = "Select * from RK_Estadisticas where " & _
                                "CodEscenario=" & GlobalGescal.Escenario & " and CodElemento=" & nD.ToString & " and TipoDato=703 order by Valor"
            dtC = mEscSimges.mCL.dtConsultaBD(tSQL)
            If dtC.Rows.Count < 2 AndAlso mEscSimges.version <= 3.04 Then
                aF2 = {25, 50, 75, 98}
                rellenaRK_Estadisticas(rFila("CodElemento"), 703, aF2)
                dtC = mEscSimges.mCL.dtConsultaBD(tSQL)
            End If
            ndDatosA2 = 0
            If mEscSimges.version > 3.04 Then
                tsSal &= dtC.Rows.Count & vbCrLf
            End If

            For Each fRD As DataRow In dtC.Rows
                ndDatosA2 += 1
                tsSal &= fRD("Valor").ToString & " "
            Next
            tsSal &= vbCrLf

            'Demandas consFicticias del TomaDemandas

            tSQL = "SELECT NomElem, NumUser, RKCoefRestr "
            tSQL &= "FROM TAuxEscElem INNER JOIN TomaDemanda ON (TomaDemanda.CodElemento = TAuxEscElem.CodElemento) AND (TAuxEscElem.CodEscenario=TomaDemanda.CodEscenario) "
            tSQL &= "WHERE CodTipoElem = 40 And TAuxEscElem.CodEscenario =" & mEscSimges.mCL.Escenario & " AND NudoDestino=" & nD
            tSQL &= " ORDER BY NumUser"
            ' Intakes (type 40) whose NudoDestino is this demand, ordered by NumUser. Each one
            ' writes its name and its raw coefficient, without the RevisaDato conversion.
            dt = mEscSimges.mCL.dtConsultaBD(tSQL)
            ' The intakes get their own loop variable: rfila is the outer loop's. The outer loop
            ' still advances from its own enumerator, and dt is reassigned as in datosEmbalses.
            For Each rToma As DataRow In dt.Rows
                tsSal = tsSal & cCom(rToma("NomElem").ToString) & vbCrLf
                tsSal = tsSal & rToma("RKCoefRestr").ToString & vbCrLf
            Next
        Next
        Return tsSal
    End Function

    ''' <summary>
    ''' Writes a name line and the RKCoefRestr from the first CentralHidro row for each hydro plant
    ''' (type 80).
    ''' </summary>
    Private Function datosCentrales() As String

        Dim dt, dtC As DataTable
        Dim tsSal As String = ""

        dt = mEscSimges.mCL.leerTipoEnTAuxEscElem(80, -1)

        For Each rFila As DataRow In dt.Rows
            tsSal = tsSal & cCom(rFila("NomElem").ToString) & vbCrLf
            dtC = mEscSimges.mCL.LeerTabla("CentralHidro", rFila("CodElemento"), "", "")

            tsSal = tsSal & dtC.Rows(0).Item("RKCoefRestr").ToString & vbCrLf
        Next

        Return tsSal

    End Function


    ''' <summary>
    ''' Writes each aquifer as a name line, one line holding the value count of every parameter,
    ''' then one line of values per parameter.
    ''' </summary>
    Private Function datosAcuiferos() As String

        Dim dta, dtC As DataTable
        Dim c, p, nvals As Integer
        Dim dts, Svals As String

        Dim tsSal As String = ""

        dta = mEscSimges.mCL.leerTipoEnTAuxEscElem(110, -1)

        For Each rFila As DataRow In dta.Rows
            Svals = ""
            dts = ""
            c = rFila("CodElemento")
            tsSal = tsSal & cCom(rFila("NomElem").ToString) & vbCrLf

            ' Parameter p reads statistic 720+p. For example, an aquifer of type 111 has two
            ' parameters, read from 721 and 722.
            For p = 1 To numPCAcu(rFila("CodTipoElem"), c)
                Dim qu As String = "Select * from RK_Estadisticas where " & _
                                "CodEscenario=" & GlobalGescal.Escenario & " and CodElemento=" & c & " and TipoDato=" & 720 + p & " order by Valor"
                dtC = mEscSimges.mCL.dtConsultaBD(qu)
                ' Each parameter contributes at most 19 values, and the count line matches that
                ' cap.
                nvals = IIf(dtC.Rows.Count <= 19, dtC.Rows.Count, 19)
                dts = dts & nvals & " "
                Dim q As Integer
                For q = 0 To nvals - 1
                    Svals = Svals & dtC.Rows(q).Item("Valor") & " "
                Next
                Svals = Svals & vbCrLf
            Next
            tsSal = tsSal & dts & vbCrLf & Svals
        Next
        Return tsSal
    End Function

    ''' <summary>
    ''' Gives the number of parameters of an aquifer type. Types 110 to 116 map through the table by
    ''' type minus 110, so 114 gives 4. Type 117 counts its rows in TAuxParCont instead; the query
    ''' result is converted to Integer on return.
    ''' </summary>
    Private Function numPCAcu(ByVal p1 As Integer, ByVal codAcu As Integer) As Integer
        Dim a() As Integer = {1, 2, 2, 3, 4, 2, 4}
        If p1 = 117 Then
            Return mEscSimges.mCL.sConsultaBD("select count(*) from TAuxParCont where CodEscenario=" & GlobalGescal.Escenario & " and CodAcu=" & codAcu)
        Else
            Return a(p1 - 110)
        End If
    End Function

    ''' <summary>
    ''' Builds RK_Isop rows from the distinct gtNPrioridad values of the scenario's intakes plus one
    ''' extra group, and writes them to the database.
    ''' </summary>
    Private Function rellenaRK_Isop(ByVal aExistentes As DataTable) As String
        Dim dt As DataTable = mEscSimges.mCL.dtConsultaBD("Select distinct CodEscenario, gtNPrioridad as NGrupo from TomaDemanda where CodEscenario=" & mEscSimges.mCL.Escenario & " order by gtNPrioridad")
        dt.Columns.Add("CoefRestr", GetType(Single), 0.0)
        ' Group -1000 sorts before any priority, so after a re-read it is the first row, whose
        ' CoefRestr restrGruposIsop writes last.
        dt.Rows.Add({mEscSimges.mCL.Escenario, -1000, 0.0})
        ' Los grupos que ya están (la fila central que deja "Datos de restricciones generales") no
        ' se insertan otra vez: la tabla no admite dos filas del mismo grupo.
        For Each r As DataRow In aExistentes.Rows
            For Each d As DataRow In dt.Select("NGrupo=" & r("NGrupo").ToString) : dt.Rows.Remove(d) : Next
        Next
        ' restrGruposIsop does not use the returned value; it only re-reads the table.
        Return mEscSimges.mCL.escribeDataTable("RK_Isop", dt)
    End Function


    ''' <summary>
    ''' Saves the default values of one statistic for one element to RK_Estadisticas.
    ''' </summary>
    Private Function rellenaRK_Estadisticas(ByVal aElem As Integer, ByVal aTipoDato As Integer, ByVal aVals() As Single) As String
        Dim dt As New DataTable
        dt.Columns.Add("Valor", GetType(Double))

        Dim i As Integer
        For i = 0 To UBound(aVals)
            dt.Rows.Add({aVals(i)})
        Next
        ' The third argument of Columns.Add is an expression, so these columns give the same
        ' scenario, element and type code on every row already added.
        dt.Columns.Add("CodEscenario", GetType(Integer), GlobalGescal.Escenario)
        dt.Columns.Add("CodElemento", GetType(Integer), aElem)
        dt.Columns.Add("TipoDato", GetType(Integer), aTipoDato)
        mEscSimges.mCL.escribeDataTable("RK_Estadisticas", dt)

        Return ""
    End Function
    ''' <summary>
    ''' Writes punteo.dat in Latin-1. Its lines are a version line, the file count 2, a header, the
    ''' start, length and exceedance probability, the series order, and finally the quoted inflow
    ''' file name that EscribeAportaciones produces.
    ''' </summary>
    Public Function EscribePunteo(ByVal asBD As String, ByVal aiEscenario As Integer, ByVal ani1 As Integer, ByVal mes1 As Integer, ByVal nMeses As Integer, Optional ByVal aProbSuperacion As Double = -1) As String

        mEscSimges.paraSimrisk = True
        Dim mensaje = mEscSimges.IniciaDatos(asBD, aiEscenario)

        Try
            Using swPunteo As StreamWriter = New StreamWriter(msPathEsc & "punteo.dat", False, System.Text.Encoding.GetEncoding(28591))
                swPunteo.WriteLine(My.Resources.SRK_Version)
                swPunteo.WriteLine(2) 'Arquivos do Punteo
                swPunteo.WriteLine(My.Resources.SRK_cosas)
                ' The default aProbSuperacion of -1 is written unchanged.
                swPunteo.WriteLine(ani1 & " " & mes1 & " " & nMeses & " " & aProbSuperacion)
                swPunteo.WriteLine(numsAports())
                'Datos históricos
                swPunteo.WriteLine(My.Resources.SRK_datosHisto)
                ' If the inflow file fails, the method returns from inside Using. punteo.dat is
                ' closed holding only the lines written so far, and message 4001 is appended to
                ' the result.
                If Not mEscSimges.EscribeAportaciones(asBD, aiEscenario) Then
                    Return mensaje & vbCrLf & mCEsc.msg(4001)
                End If
                swPunteo.WriteLine("""" & mEscSimges.ArchivoAportaciones & """")

                swPunteo.Close()
            End Using
        Catch ex As Exception
            Return mensaje & vbCrLf & ex.ToString
        End Try

        Return mensaje

    End Function

    'escribe para el  fichero punteo la ordenacion de las series temporales, para cada objeto se dice en que posicion está su serie temporal 
    ' (las series temporales se leen por columnas y el código por filas)
    Private Function numsAports() As String
        ' Writes the number of inflow series (type 20) and then, for each one in row order, the
        ' position of its series in the historic data.
        Dim dt As DataTable = mEscSimges.mCL.leerTipoEnTAuxEscElem(20, -1)
        Dim nAports As Integer = dt.Rows.Count
        Dim i, orden As Integer

        numsAports = My.Resources.SRK_numSeries & vbCrLf & nAports & vbCrLf
        ' Older databases lack the ordering setting. Any value outside 1 to 3 also falls back to
        ' 3.
        If GlobalGescal.mNVERSIBD >= 2.7 Then
            orden = mEscSimges.mCL.LeerTabla("Escenario", -1, "", "").Rows(0).Item("DatosAportacionesSimGes") 'Ordenación de Datos Históricos de Aportaciones
            If orden < 1 Or orden > 3 Then orden = 3
        Else
            orden = 3
        End If

        numsAports = numsAports & My.Resources.SRK_numSerieEnOrden & vbCrLf
        For i = 0 To nAports - 1
            ' Order 3 asks ColAport for each element's series position under code 202; any other
            ' order assumes the series follow the row order, numbered 1, 2, 3 and so on.
            If orden = 3 Then
                numsAports &= mEscSimges.ColAport(dt.Rows(i).Item("CodElemento"), 202) & " "
            Else
                numsAports &= i + 1 & " "
            End If
        Next

    End Function

    ''' <summary>
    ''' Writes GENESIS.dat, which lists three file names, and GENESIS.ini. The .ini holds the series
    ''' count, the start year and month, the length, a 0, and two prior inflows per series.
    ''' </summary>
    Public Function EscribeGenesis(ByVal asBD As String, ByVal aiEscenario As Integer, ByVal ani1 As Integer, ByVal mes1 As Integer, ByVal nMeses As Integer, ByRef numeroSeries As Integer) As String


        mEscSimges.paraSimrisk = True
        Dim strMensaje As String = mEscSimges.IniciaDatos(asBD, aiEscenario)

        Try
            Using sw As StreamWriter = New StreamWriter(msPathEsc & "GENESIS.dat", False, System.Text.Encoding.GetEncoding(28591))
                sw.WriteLine(cCom("genesis.gen"))
                sw.WriteLine(cCom("genesis.ini"))
                sw.WriteLine(cCom("simrisk.apo"))
                sw.Close()
            End Using
        Catch ex As Exception
            strMensaje &= vbCrLf & ex.ToString
        End Try

        ' Each file has its own Try, so a failure on GENESIS.dat still lets GENESIS.ini be
        ' written. Both errors are appended to the returned message.
        Try
            Using sw2 As StreamWriter = New StreamWriter(msPathEsc & "GENESIS.ini", False, System.Text.Encoding.GetEncoding(28591))
                ' numeroSeries is passed ByRef but is only read here.
                sw2.WriteLine(numeroSeries & " " & ani1 & " " & mes1 & " " & nMeses & " 0")
                sw2.WriteLine(apot_1(ani1, mes1, strMensaje))
                sw2.Close()
            End Using

        Catch ex As Exception
            strMensaje &= vbCrLf & ex.ToString
        End Try
        Return strMensaje
    End Function

    ''' <summary>
    ''' Returns one line per inflow with its historic values for the two months before the start.
    ''' Missing months are added to aMSG as warnings.
    ''' </summary>
    Private Function apot_1(ByVal lanio1 As Integer, ByVal lmes1 As Integer, ByRef aMSG As String) As String
        Dim VEC As String, vector As String
        Dim mes As Integer, anio As Integer
        Dim dtEsc As DataTable
        Dim i As Integer
        Dim iOrdApo As Integer

        apot_1 = ""

        Try
            dtEsc = mEscSimges.mCL.leerTipoEnTAuxEscElem(20, -1)
            Dim iNApos As Integer = dtEsc.Rows.Count

            If GlobalGescal.mNVERSIBD >= 2.7 Then
                iOrdApo = mEscSimges.mCL.LeerTabla("Escenario", -1, "", "").Rows(0).Item("DatosAportacionesSimGes") 'Ordenación de Datos Históricos de Aportaciones
                If iOrdApo < 1 Or iOrdApo > 3 Then iOrdApo = 3
            Else
                iOrdApo = 3
            End If


            Dim colApo(iNApos) As Integer
            Dim dr As DataRow

            For i = 1 To iNApos
                If iOrdApo = 3 Then
                    colApo(mEscSimges.ColAport(dtEsc.Rows(i - 1).Item("CodElemento"), 202)) = i
                Else
                    colApo(i) = i
                End If
            Next

            For i = 1 To iNApos

                dr = dtEsc.Rows(i - 1)
                vector = "select Valor from TAuxMensualHistor where CodEscenario=" & mEscSimges.mCL.Escenario & " and CodElemento=" & dr.Item("CodElemento") & " and TipoDato=202"

                ' Steps back one month, wrapping the year. Start month 1 of year Y reads month 12
                ' of Y-1 and then month 11 of Y-1. Start month 2 reads month 1 of Y and then month
                ' 12 of Y-1.
                mes = IIf(lmes1 = 1, 12, lmes1 - 1)
                anio = IIf(mes = 12, lanio1 - 1, lanio1)
                VEC = mEscSimges.mCL.sConsultaBD(vector & " and Annio=" & anio & " and Mes=" & mes)
                ' An empty result adds message 4002 with the missing year-month, and RevisaDato
                ' writes 0 in its place.
                If VEC.ToString = "" Then aMSG &= vbCrLf & mCEsc.msg(4002) & " " & anio & "-" & mes

                apot_1 &= RevisaDato(VEC) & " "

                mes = IIf(mes = 1, 12, mes - 1)
                anio = IIf(mes = 12, anio - 1, anio)
                VEC = mEscSimges.mCL.sConsultaBD(vector & " and Annio=" & anio & " and Mes=" & mes)
                If VEC.ToString = "" Then aMSG &= vbCrLf & mCEsc.msg(4002) & " " & anio & "-" & mes
                apot_1 &= RevisaDato(VEC) & vbCrLf

            Next
        Catch ex As Exception
            ' The exception text is appended to the returned string, which EscribeGenesis writes
            ' into GENESIS.ini.
            apot_1 &= ex.ToString
        End Try
    End Function

    ''' <summary>
    ''' Returns 0 for an empty value, and for "-1" unless pruebaMenos1 is False. Anything else is
    ''' returned as its string form.
    ''' </summary>
    Private Function RevisaDato(ByVal aDato As Object, Optional pruebaMenos1 As Boolean = True) As Object
        Dim rSalida As Object
        Dim s As String
        s = aDato.ToString

        If s = "" Then

            rSalida = 0
        ElseIf s = "-1" And pruebaMenos1 Then
            rSalida = 0
        Else
            rSalida = s
        End If
        Return rSalida
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The cleanup runs once; a repeated Dispose does nothing.
        If Not Me.disposedValue Then
            If disposing Then
                ' Restores the application culture to the one stored in
                ' GlobalGescal.OriginalCulture.
                My.Application.ChangeCulture(GlobalGescal.OriginalCulture)
            End If

        End If
        Me.disposedValue = True
    End Sub

#Region " IDisposable Support "

    ''' <summary>
    ''' The class has no finalizer of its own, and this call tells the garbage collector not to run
    ''' one for the instance.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region


#End Region

End Class
