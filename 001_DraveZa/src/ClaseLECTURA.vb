' Reads and writes the database of one scenario through OLE DB. Nearly every query and insert is
' filtered by the scenario code given to the constructor. Reads use the connection opened by
' AbrirBDA, while writes open short-lived connections from its connection string, so AbrirBDA must
' run before either. CopiaApoArchivosaBD loads monthly series from text files into
' TAuxMensualHistor through leeArchAp and SigValor, CopiaTodoaCSV_inv upgrades the schema and
' dumps tables to .bdatx files, and moverCoordenadas rescales GIS coordinates. Monthly arrays
' start at month 10 of the first year. Option Compare Text makes string comparisons here
' case-insensitive.
Option Compare Text

Imports System.Data.OleDb
Imports System.Globalization
Imports System.IO


Public Class ClaseLectura

    ''' <summary>
    ''' Model codes passed to CopiaApoArchivosaBD; only Gescal, SimGes and OPTIGES select work
    ''' there, and any other value only counts the years of the inflow file.
    ''' </summary>
    Public Enum eModelos
        SimGes = 1
        OPTIGES = 2
        SIMRISK = 3
        OPTIRISK = 4
        MULTIRISK = 5
        Gescal = 6
        EvalHid = 9
        'nombres con los que llama Main (AquaToolDMA)
        eSimges = SimGes
        ''' <summary>
        ''' Like eSimges, this alias has the same value as its target, so Select Case on
        ''' eModelos.Gescal also matches eGescal.
        ''' </summary>
        eGescal = Gescal
    End Enum

    ''' <summary>
    ''' Path of the database file; it is also the base for msPathEsc in CopiaApoArchivosaBD and the
    ''' output folder of CopiaTodoaCSV_inv.
    ''' </summary>
    Dim NomFile As String
    ''' <summary>
    ''' Scenario code written as CodEscenario into the filters and inserts of the methods below.
    ''' </summary>
    Friend Escenario As Integer
    Dim NumFile As Integer ' descriptor
    ''' <summary>
    ''' Read methods use this connection directly; write methods only borrow its ConnectionString to
    ''' open their own connections.
    ''' </summary>
    Friend MiConexion As OleDbConnection   ' la conexión

    ''' <summary>
    ''' Each call builds a new connection and replaces the previous reference without closing it,
    ''' which is why CompruebaVersion_TPV calls CerrarBDA first. If opening fails, it shows a
    ''' message and returns False, but MiConexion still holds the connection string.
    ''' </summary>
    Public Function AbrirBDA() As Boolean
        MiConexion = New OleDbConnection
        MiConexion.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & NomFile
        Try
            MiConexion.Open()
        Catch myerror As OleDbException

            MsgBox(My.Resources.Err_BD_Aquatool)
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Builds a SELECT on Tabla filtered by scenario, optionally by CodElemento (any value of 0 or
    ''' more) and by a raw extra condition, then sorted by aOrder. For example,
    ''' LeerTabla("Aportacion", 7) queries Aportacion with CodEscenario=Escenario and CodElemento=7.
    ''' On an OLE DB error it shows a message and returns an empty table, so callers that index
    ''' Rows(0) then throw.
    ''' </summary>
    Friend Function LeerTabla(ByVal Tabla As String, Optional ByVal CodElemento As Integer = -1, Optional ByVal aOrder As String = "", Optional ByVal aFiltroCompleto As String = "") As DataTable
        Dim MiTabla As New DataTable
        Dim miSelect As String = "Select * from " & Tabla
        ' The clauses added below start with " and ", so they only form valid SQL after this WHERE
        ' has been added.
        If Tabla <> "" Then miSelect += " where CodEscenario=" & Escenario
        If CodElemento >= 0 Then miSelect &= " and CodElemento=" & CodElemento
        If aFiltroCompleto <> "" Then miSelect &= " and " & aFiltroCompleto
        If aOrder <> "" Then miSelect &= " order by " & aOrder
        Dim miAdaptador As New OleDbDataAdapter(miSelect, MiConexion)

        Try
            miAdaptador.Fill(MiTabla)

        Catch myError As OleDbException

            MsgBox(My.Resources.Err_EnlazarTabla & Tabla)

        End Try

        Return MiTabla

    End Function
    ''' <summary>
    ''' Returns TAuxEscElem rows of one element type or a range of types for the current scenario,
    ''' sorted by NumUser unless noted. Code 100 reads IndicAlarma instead, 110 covers types
    ''' 110–117, 10 covers 10–12, and 55 covers 50–54 sorted by type and then NumUser. Unlike
    ''' LeerTabla, it has no error handler, so query failures reach the caller.
    ''' </summary>
    Friend Function leerTipoEnTAuxEscElem(ByVal codTipo As Integer, Optional ByVal aCodElemD As Integer = -1) As DataTable
        Dim dt As New DataTable
        Dim miSelect As String

        If codTipo = 100 Then
            miSelect = "SELECT * FROM IndicAlarma WHERE CodEscenario=" & Escenario & " ORDER BY CodElemento"
        Else
            miSelect = "SELECT * FROM TAuxEscElem WHERE CodEscenario=" & Escenario
            Select Case codTipo
                Case 40
                    miSelect = miSelect & " AND CodTipoElem=" & codTipo
                    ' With a destination node, type-40 rows are limited to those whose NudoDestino
                    ' matches it.
                    If aCodElemD > 0 Then
                        miSelect = miSelect & " AND NudoDestino=" & aCodElemD
                    Else
                        ' Without a node, the type-40 rows are gathered per type-30 element in
                        ' that element's NumUser order, one recursive call each, so the result is
                        ' grouped by destination rather than sorted by NumUser overall.
                        Dim dt2 As DataTable = leerTipoEnTAuxEscElem(30, -1)
                        ' Clone copies only the schema of the TAuxEscElem result, so ImportRow can
                        ' add rows from the inner queries with matching columns.
                        dt = dt2.Clone
                        For Each rw2 As DataRow In dt2.Rows
                            Dim dt3 As DataTable = leerTipoEnTAuxEscElem(40, CInt(rw2.Item("CodElemento")))
                            For Each rw3 As DataRow In dt3.Rows
                                dt.ImportRow(rw3)
                            Next
                        Next
                        Return dt
                    End If
                Case 110
                    miSelect = miSelect & " AND CodTipoElem>=110 AND CodTipoElem<=117"
                Case 10
                    miSelect = miSelect & " AND CodTipoElem>=10 AND CodTipoElem<=12"
                Case 55
                    miSelect = miSelect & " AND CodTipoElem>=50 AND CodTipoElem<=54 ORDER BY CodTipoElem,NumUser"
                Case Else
                    miSelect = miSelect & " AND CodTipoElem=" & codTipo
            End Select
            ' Code 55 already carries its own ORDER BY, so a second one must not be appended.
            If codTipo <> 55 Then
                miSelect = miSelect & " ORDER BY NumUser"
            End If
        End If
        Dim miAdaptador As New OleDbDataAdapter(miSelect, MiConexion)
        miAdaptador.Fill(dt)
        Return dt
    End Function
    ''' <summary>
    ''' Returns the first column of the first row as text. An empty result, a DBNull value and a
    ''' failing query all give an empty string, so callers cannot tell a missing value from an
    ''' error.
    ''' </summary>
    Friend Function sConsultaBD(ByVal asSQL As String) As String
        Dim dt As New DataTable
        Try
            Dim miAdaptador As New OleDbDataAdapter(asSQL, MiConexion)
            miAdaptador.Fill(dt)
            Return CStr(dt.Rows(0).Item(0))
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Unlike sConsultaBD, errors from Fill are not caught here and pass to the caller.
    ''' </summary>
    Public Function dtConsultaBD(ByVal asSQL As String) As DataTable
        Dim dt As New DataTable
        Dim miAdaptador As New OleDbDataAdapter(asSQL, MiConexion)
        miAdaptador.Fill(dt)
        Return dt
    End Function
    ''' <summary>
    ''' Closes the shared connection without clearing MiConexion, so AbrirBDA must be called again
    ''' before further reads.
    ''' </summary>
    Friend Sub CerrarBDA()
        MiConexion.Close()
    End Sub
    ''' <summary>
    ''' Loads a monthly series of aNumAgnios years for one element and data type. With a negative
    ''' aAgnio1 it reads one averaged year from TAuxMensualMedio and repeats it for every year.
    ''' Otherwise it reads TAuxMensualHistor for the years starting at aAgnio1. Any slot left
    ''' unfilled raises an exception that lists the missing positions.
    ''' </summary>
    Friend Function leeTAuxMensual(ByVal aNumAgnios As Integer, ByVal aTipo As Integer, ByVal aICodElem As Integer, Optional ByVal aAgnio1 As Integer = -1) As Double()
        ' Assigning to the function name sizes the return array; lValores refers to the same
        ' array, so filling it fills the result.
        ReDim leeTAuxMensual(aNumAgnios * 12 - 1)
        Dim lValores() As Double = leeTAuxMensual
        Dim II As Integer, i1 As Integer, tabla As String
        ' -1 marks slots not yet read, so a stored value of exactly -1 is also reported as missing
        ' by the final check.
        For i1 = 0 To aNumAgnios * 12 - 1
            lValores(i1) = -1
        Next

        Try
            ' le sentencia SQL
            tabla = IIf(aAgnio1 < 0, "TAuxMensualMedio", "TAuxMensualHistor")
            Dim dt As DataTable = dtConsultaBD("select * from " & tabla & " where CodElemento=" & aICodElem & " and CodEscenario=" & Escenario & " and TipoDato=" & aTipo)
            Dim dr As DataRow
            ' lee
            Dim miAgnio As Integer
            For Each dr In dt.Rows
                ' Maps the calendar month to a slot counted from month 10: Mes 10 gives 0, Mes 12
                ' gives 2, Mes 1 gives 3 and Mes 9 gives 11.
                II = CInt(IIf(dr.Item("Mes") > 9, dr.Item("Mes") - 9, dr.Item("Mes") + 3) - 1)
                If aAgnio1 > 0 Then
                    miAgnio = CInt(dr.Item("Annio"))
                    ' Accepts months 10–12 of the first year, all months of the years in between,
                    ' and months 1–9 of year aAgnio1+aNumAgnios, which together fill aNumAgnios
                    ' blocks of twelve.
                    If (miAgnio > aAgnio1 And miAgnio < aAgnio1 + aNumAgnios) Or (miAgnio = aAgnio1 And II < 3) Or (miAgnio = aAgnio1 + aNumAgnios And II > 2) Then
                        ' With aAgnio1 = 2000, a row for 2001 month 3 lands at 1*12 + 3 - 10 = 5,
                        ' and 2000 month 10 lands at 0.
                        II = (miAgnio - aAgnio1) * 12 + dr.Item("Mes") - 10
                        lValores(II) = CDbl(dr.Item("Valor"))
                    End If
                Else
                    lValores(II) = CDbl(dr.Item("Valor"))
                End If
            Next

            If aAgnio1 < 0 Then
                'carga hidrologia primer año al resto
                For i1 = 12 To aNumAgnios * 12 - 1
                    lValores(i1) = lValores(i1 - 12)
                Next
            End If
        Catch ex As Exception
            ' After the message, execution continues to the completeness check, which throws if
            ' any slot stayed at -1.
            MsgBox(My.Resources.Err_TablaAportac & aICodElem & vbNewLine & vbNewLine & ex.Message)
        End Try
        'comprueba que se hayan leido todos los datos
        Dim lsMsg As String = My.Resources.cl_faltandatos, lbErr As Boolean = False
        For i1 = 0 To aNumAgnios * 12 - 1
            If lValores(i1) = -1 Then
                ' Positions are reported from zero: slot 14 is reported as year 1, month 2,
                ' meaning the third month counted from month 10 of the second year.
                lsMsg &= My.Resources.cl_anyo & " " & Int(i1 / 12) & " " & My.Resources.cl_mes & " " & (i1 Mod 12) & " ; "
                lbErr = True
            End If
        Next
        If lbErr Then
            Throw New Exception(lsMsg)
        End If
    End Function

    ''' <summary>
    ''' Reads one column of a monthly series from a text file under msPathEsc. Slots outside the
    ''' year window keep 0, and errors while reading are passed on to the caller.
    ''' </summary>
    Friend Function leeArchAp(ByVal alsFile As String, ByVal aNumAgnios As Integer, ByVal aTipo As Integer, ByVal aiCol As Integer, ByVal aAgnio1 As Integer) As Double()
        Dim strAux As String, str2 As String
        ' The return array starts as zeros, and lValores aliases it. On the format errors handled
        ' at EstaMal and EstaMalColumnas, the function shows a message and returns the array
        ' unfilled.
        ReDim leeArchAp(aNumAgnios * 12 - 1)
        Dim lValores() As Double = leeArchAp
        Dim i1 As Integer, j1 As Integer, iagnio_act As Integer, imes_act As Integer, indice As Integer, nlineas As Integer

        ' The path is msPathEsc followed directly by the file name, so msPathEsc must already end
        ' in a backslash, as CopiaApoArchivosaBD arranges.
        Using entrada As StreamReader = New StreamReader(msPathEsc & alsFile)
            Try
                nlineas = 1
                ' The first three lines are skipped without being parsed.
                strAux = entrada.ReadLine   ' primera linea
                nlineas += 1 : strAux = entrada.ReadLine   ' segunda linea

                nlineas += 1 : strAux = entrada.ReadLine   'tercera linea

                ' For code 202, the fourth line holds only the column count. Other codes select a
                ' block in a file made of several tables, each ended by a line beginning with Fin.
                If aTipo = 202 Then  'tipo caudales la 4º linea es el numero de columnas
                    nlineas += 1 : i1 = CInt(entrada.ReadLine)
                Else
                    ' cuento el número de contaminantes
                    nlineas += 1 : strAux = entrada.ReadLine   'cuarta linea
                    ' The first token of line four becomes the column count; if the second token
                    ' is below aTipo, the function stops with a message and returns zeros.
                    i1 = CInt(Val(sigvalor(strAux)))
                    If CInt(Val(sigvalor(strAux))) < aTipo Then  'tipo de calidad minimo debe ser 101
                        GoTo EstaMal
                    End If
                    'busco el principio del cuadro de aportaciones
                    For j1 = 1 To aTipo - 1
                        ' Skips aTipo-1 blocks by reading up to each line whose first three
                        ' characters are Fin, or to end of file; for aTipo = 3, two such lines are
                        ' passed.
                        Do
                            nlineas += 1 : strAux = entrada.ReadLine
                            strAux = Left(strAux, 3)
                        Loop While strAux <> "Fin" And strAux <> "FIN" And strAux <> "fin" And entrada.EndOfStream = False
                    Next
                    ' One more line is consumed after the last skipped block before the shared
                    ' column check below.
                    nlineas += 1 : strAux = entrada.ReadLine
                End If


                ' A requested column beyond the declared count ends with a message and a
                ' zero-filled result.
                If i1 < aiCol Then GoTo EstaMalColumnas
                ' Two lines are read here: the first is a table header and the second is the first
                ' data row parsed by the loop.
                nlineas += 1 : strAux = entrada.ReadLine        'cuadro valores
                nlineas += 1 : strAux = entrada.ReadLine

                Do
                    ' Each data row starts with year and month; SigValor removes them from strAux,
                    ' so the next calls see the value columns.
                    iagnio_act = CInt(Val(sigvalor(strAux)))
                    imes_act = CInt(Val(sigvalor(strAux)))

                    ' Here the year is the calendar year of each month, so the window runs from
                    ' months 10–12 of aAgnio1 to months 1–9 of aAgnio1+aNumAgnios; with aAgnio1 =
                    ' 1990, a row for 1991 month 2 gives index 12 + 2 - 10 = 4.
                    If (iagnio_act > aAgnio1 And iagnio_act < aAgnio1 + aNumAgnios) Or (iagnio_act = aAgnio1 And imes_act > 9) Or (iagnio_act = aAgnio1 + aNumAgnios And imes_act < 10) Then
                        indice = (iagnio_act - aAgnio1) * 12 + imes_act - 10
                        ' Discards the aiCol-1 columns before the wanted one, so aiCol = 1 reads
                        ' the first value after the month.
                        For j1 = 1 To aiCol - 1
                            str2 = sigvalor(strAux)
                        Next
                        ' Val reads a period as the decimal separator regardless of culture and
                        ' stops at the first character it cannot parse.
                        lValores(indice) = Val(sigvalor(strAux))
                    End If
                    nlineas += 1 : strAux = entrada.ReadLine
                    ' Reading stops at end of file or at a line starting with Fin, which closes
                    ' the current block.
                    str2 = Left(strAux, 3)
                Loop While strAux IsNot Nothing And str2 <> "Fin" And str2 <> "FIN" And str2 <> "fin"
            Catch ex As Exception
                ' Rethrowing passes read and conversion errors to the caller, while the Using
                ' block still disposes the reader.
                Throw
            End Try
            entrada.Close()
        End Using
        Exit Function
EstaMal:
        MsgBox(My.Resources.Error_superaNumContamAport)
        Exit Function
EstaMalColumnas:
        MsgBox(My.Resources.Err_SuperaColumnasDato)
    End Function

    ''' <summary>
    ''' Returns the next token of aStr, splitting on spaces, semicolons and tabs and skipping
    ''' leading separators, and leaves in aStr the text from the separator after that token. For
    ''' "2001 10 5.3", successive calls give "2001", "10" and "5.3". Because the last token has no
    ''' separator after it, aStr is not shortened, so a further call returns "5.3" again. An empty
    ''' string gives an empty token.
    ''' </summary>
    Friend Function SigValor(ByRef aStr As String) As String
        Dim i As Integer
        Dim chr As Char
        Dim res As String = ""

        For i = 1 To aStr.Length
            chr = Mid(aStr, i, 1)
            If chr = " " Or chr = ";" Or chr = vbTab Then
                'si el caracter es un espacio o un ; o un tabulador
                If Len(res) > 0 Then
                    ' The remainder keeps the separator at position i, and the next call skips it
                    ' as a leading separator.
                    aStr = Mid(aStr, i)
                    Return res
                End If
            Else
                res &= chr
            End If
        Next
        Return res
    End Function

    ''' <summary>
    ''' Opens the database, counts the years in the scenario's inflow file and, for the chosen
    ''' model, writes the series of each type-20 element into TAuxMensualHistor. It returns False
    ''' only when opening fails or an exception escapes, appending a message to dMsg. Insert
    ''' failures are appended to dMsg too but do not change the result. The connection stays open on
    ''' return.
    ''' </summary>
    Public Function CopiaApoArchivosaBD(ByRef dMsg As String, ByRef frm As Form, ByVal Modelo As eModelos) As Boolean
        Dim miTablaAp As DataTable, miTablaEs As DataTable, DTArch As DataTable
        Dim dr As DataRow
        Dim miCodElem As Integer

        Dim NumAgnios As Integer = 0
        Dim IniAgnio As Integer
        Dim SimulaGescal As Boolean
        Dim i As Integer, i1 As Integer, ContAp As Integer

        Try
            ' abre conexión
            If Not AbrirBDA() Then
                dMsg = My.Resources.Err_AbriendArchi & NomFile
                Return False
            End If
            ' Builds msPathEsc from the database folder and the scenario's PathEscenario and
            ' forces a trailing backslash, because leeArchAp joins file names to it directly.
            If msPathEsc = "" Then 'solo lo hace cuando se esta importando un escenario, ya que msPathEsc ya se esta usando al mostrar dia a dia de gescal
                msPathEsc = Path.GetDirectoryName(NomFile) & "\" & sConsultaBD("Select PathEscenario from Escenario where  CodEscenario=" & Escenario)
                If Right(msPathEsc, 1) <> "\" Then msPathEsc &= "\"
            End If
            miTablaAp = leerTipoEnTAuxEscElem(20)
            ContAp = miTablaAp.Rows.Count
            ' The scenario row supplies the inflow file; if Escenario returns no rows, Rows(0)
            ' throws, and the outer Catch reports it.
            miTablaEs = LeerTabla("Escenario") : Dim AFile As String = miTablaEs.Rows(0).Item("ArchAport")

            SimulaGescal = CBool(miTablaEs.Rows(0).Item("SimulaGescal"))

            Dim Cad2 As String

            'cuento los años contando en el archivo de aportaciones
            If IO.File.Exists(msPathEsc & AFile) Then
                Using entrada As StreamReader = New StreamReader(msPathEsc & AFile)
                    i = 0
                    Try
                        Do
                            i += 1 : Cad2 = entrada.ReadLine
                            If i = 6 Then IniAgnio = CInt(SigValor(Cad2))
                        Loop While Cad2 <> "" Or i < 6

                    Catch ex As Exception
                        Throw
                    End Try
                    ' The count includes the final read, and the Double result is rounded to an
                    ' Integer; for example, i = 28 gives 24/12 = 2 years.
                    NumAgnios = (i - 4) / 12
                    entrada.Close()
                End Using
            End If
            ' lee tablas de datos
            If NumAgnios <= 0 Then
                ' With no file or too few lines, nothing is imported, yet the call still reports
                ' success.
                Return True
            End If

            Select Case Modelo
                Case eModelos.Gescal
                    ' Quality series are only imported when the scenario simulates Gescal;
                    ' otherwise this case writes nothing.
                    If SimulaGescal Then
                        Dim i2 As Integer
                        miTablaEs = LeerTabla("MC_DatosGenerales")
                        With miTablaEs.Rows(0)
                            ' The shared flags ModTemp, ModOD, ModNitrogeno and ModFito set here
                            ' outlive the call and decide which blocks are read below.
                            ModTemp = CBool(.Item("ModTemper"))
                            ModOD = CBool(.Item("ModOD"))
                            ModNitrogeno = CBool(.Item("ModNitrogeno"))
                            ModFito = CBool(.Item("ModFito"))
                            Dim lconts As Integer = CInt(.Item("ModContArbitrarios"))
                            ' AFile is replaced by the quality inflow file from MC_DatosGenerales,
                            ' while the year count above came from the scenario's file.
                            AFile = CStr(.Item("ArchAport"))
                            Dim Dato As Double()
                            ' Element i1 is read from column i1+1 of each block, so file columns
                            ' follow the NumUser order of leerTipoEnTAuxEscElem(20).
                            For i1 = 0 To ContAp - 1
                                ' iCod is the block number passed to leeArchAp as aTipo. It grows
                                ' by one for each enabled quantity, so blocks run temperature,
                                ' arbitrary contaminants, two oxygen series, three nitrogen series
                                ' and three phytoplankton series.
                                Dim iCod As Integer = 0
                                miCodElem = CInt(miTablaAp.Rows(i1).Item("CodElemento"))
                                If ModTemp Then
                                    ' When modelled, temperature is block 1 and is stored as
                                    ' TipoDato 1001; without it, the next quantity starts at block
                                    ' 1.
                                    iCod = 1
                                    ' lee archivo
                                    Dato = leeArchAp(AFile, NumAgnios, iCod, i1 + 1, IniAgnio)
                                    dMsg &= escribedatoenTauxMensualHistor(miCodElem, IniAgnio, NumAgnios, 1001, Dato)
                                End If
                                If lconts > 0 Then
                                    ' Each contaminant is stored as TipoDato 1000 plus IdCont,
                                    ' taken in IdCont order above 9. lconts must not exceed the
                                    ' rows returned, or Rows(i2) throws into the outer Catch.
                                    miTablaEs = dtConsultaBD("select IdCont from MCDatosGeneralesContaminantes where CodEscenario=" & Escenario & " and IdCont>9 order by IdCont")
                                    For i2 = 0 To lconts - 1
                                        iCod += 1
                                        Dato = leeArchAp(AFile, NumAgnios, iCod, i1 + 1, IniAgnio)
                                        dMsg &= escribedatoenTauxMensualHistor(miCodElem, IniAgnio, NumAgnios, 1000 + miTablaEs.Rows(i2).Item(0), Dato)
                                    Next
                                End If
                                If ModOD Then
                                    iCod += 1
                                    Dato = leeArchAp(AFile, NumAgnios, iCod, i1 + 1, IniAgnio)
                                    dMsg &= escribedatoenTauxMensualHistor(miCodElem, IniAgnio, NumAgnios, 1002, Dato)

                                    iCod += 1
                                    Dato = leeArchAp(AFile, NumAgnios, iCod, i1 + 1, IniAgnio)
                                    dMsg &= escribedatoenTauxMensualHistor(miCodElem, IniAgnio, NumAgnios, 1003, Dato)
                                    ' Nitrogen blocks are read only when oxygen is modelled, and
                                    ' phytoplankton only when nitrogen is, so the file's block
                                    ' order must follow this nesting.
                                    If ModNitrogeno Then

                                        iCod += 1
                                        Dato = leeArchAp(AFile, NumAgnios, iCod, i1 + 1, IniAgnio)
                                        dMsg &= escribedatoenTauxMensualHistor(miCodElem, IniAgnio, NumAgnios, 1004, Dato)

                                        iCod += 1
                                        Dato = leeArchAp(AFile, NumAgnios, iCod, i1 + 1, IniAgnio)
                                        dMsg &= escribedatoenTauxMensualHistor(miCodElem, IniAgnio, NumAgnios, 1005, Dato)

                                        iCod += 1
                                        Dato = leeArchAp(AFile, NumAgnios, iCod, i1 + 1, IniAgnio)
                                        dMsg &= escribedatoenTauxMensualHistor(miCodElem, IniAgnio, NumAgnios, 1006, Dato)
                                        If ModFito Then

                                            iCod += 1
                                            Dato = leeArchAp(AFile, NumAgnios, iCod, i1 + 1, IniAgnio)
                                            dMsg &= escribedatoenTauxMensualHistor(miCodElem, IniAgnio, NumAgnios, 1007, Dato)

                                            iCod += 1
                                            Dato = leeArchAp(AFile, NumAgnios, iCod, i1 + 1, IniAgnio)
                                            dMsg &= escribedatoenTauxMensualHistor(miCodElem, IniAgnio, NumAgnios, 1008, Dato)

                                            iCod += 1
                                            Dato = leeArchAp(AFile, NumAgnios, iCod, i1 + 1, IniAgnio)
                                            dMsg &= escribedatoenTauxMensualHistor(miCodElem, IniAgnio, NumAgnios, 1009, Dato)
                                        End If

                                    End If
                                End If
                                Try
                                    ' Progress errors, such as a missing bar1 control or a value
                                    ' above its Maximum, are ignored so they cannot stop the
                                    ' import.
                                    CType(frm.Controls("bar1"), ProgressBar).Value = i1 * 2 + ContAp
                                    System.Windows.Forms.Application.DoEvents()
                                Catch ex As Exception

                                End Try

                            Next
                        End With
                    End If

                Case eModelos.SimGes, eModelos.OPTIGES
                    ' TAuxArchivos maps each element to a column of the flow file through rows
                    ' with TipoDato 202.
                    DTArch = LeerTabla("TAuxArchivos")
                    ' Dato is allocated once, so if no mapping row matches an element, it keeps
                    ' the series of the previous element, or zeros for the first.
                    Dim Dato(NumAgnios * 12 - 1) As Double
                    Try
                        ' Maximum is set to three times the element count, while the loop only
                        ' advances the bar to ContAp-1.
                        CType(frm.Controls("bar1"), ProgressBar).Maximum = ContAp * 3
                    Catch ex As Exception

                    End Try
                    For i1 = 0 To ContAp - 1 Step 1
                        miCodElem = CInt(miTablaAp.Rows(i1).Item("CodElemento"))
                        miTablaEs = LeerTabla("Aportacion", miCodElem)
                        For Each dr In DTArch.Rows
                            ' Only the first matching row is used.
                            If dr.Item("CodDato") = miCodElem And dr.Item("TipoDato") = 202 Then
                                Dato = leeArchAp(AFile, NumAgnios, 202, CInt(dr.Item("Columna")), IniAgnio)
                                Exit For
                            End If
                        Next
                        'escribe datos en la Tabla
                        dMsg &= escribedatoenTauxMensualHistor(miCodElem, IniAgnio, NumAgnios, 202, Dato)
                        Try
                            CType(frm.Controls("bar1"), ProgressBar).Value = i1
                            System.Windows.Forms.Application.DoEvents()
                        Catch ex As Exception

                        End Try

                    Next


            End Select


        Catch
            ' i1 in the message is the loop position reached, which identifies the element whose
            ' series failed.
            dMsg &= My.Resources.Err_EscrDatosSerie & i1
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Inserts one TauxMensualHistor row per slot of Valor over a separate connection. Slot 0 gives
    ''' agnio1 month 10, slot 3 gives agnio1+1 month 1, slot 11 gives agnio1+1 month 9, and slot 12
    ''' gives agnio1+1 month 10. It stops at the first failed insert and returns its message,
    ''' leaving earlier rows in place; an empty string means all rows were written.
    ''' </summary>
    Private Function escribedatoenTauxMensualHistor(ByVal lCodApo As Integer, ByVal agnio1 As Integer, ByVal NumAgnios As Integer, ByVal TipoDato As Integer, ByVal Valor As Double()) As String
        Dim iagnio_act As Integer, imes_act As Integer, i As Integer
        Dim comando As OleDbCommand = New OleDbCommand()
        Using conex As OleDbConnection = New OleDbConnection(MiConexion.ConnectionString)

            conex.Open()
            For i = 0 To NumAgnios * 12 - 1
                iagnio_act = CInt(agnio1 + Int((i + 1) / 12))
                imes_act = (i + 1) Mod 12
                ' Remainders 1–3 become months 10–12 of the same year. Remainders 4–11 shift down
                ' to 1–8 with the year moved forward. A remainder of 0 becomes 9 because the
                ' integer division has already advanced the year.
                If imes_act > 3 Then
                    imes_act = imes_act - 3
                    iagnio_act += 1
                Else
                    imes_act += 9
                End If
                'El valor hay que convertirlo a cadena para poder pasar a la sentencia SQL
                Dim lsValor As String = Valor(i).ToString
                ' ToString follows the current culture, so a decimal comma is turned into the
                ' period the SQL literal needs.
                lsValor = lsValor.Replace(",", ".")
                Dim sentSQL As String
                sentSQL = "insert into TauxMensualHistor (CodElemento, Annio, Mes, Valor, TipoDato, CodEscenario) values(" & lCodApo & "," & iagnio_act & "," & imes_act & "," & lsValor & "," & TipoDato & "," & Escenario & ")"
                Try
                    comando.CommandText = sentSQL
                    comando.Connection = conex
                    comando.ExecuteNonQuery()
                Catch ex As Exception
                    Return My.Resources.Err_EscrDats & lCodApo & vbCrLf & ex.Message
                End Try
            Next
        End Using
        Return ""
    End Function

    ''' <summary>
    ''' Only stores the database path and scenario; no connection is opened until AbrirBDA.
    ''' </summary>
    Sub New(ByVal Nom As String, ByVal esce As Integer)
        NomFile = Nom
        NumFile = FreeFile()
        Escenario = esce
    End Sub

#Region "Traer datos de clase Lectura a la clase ControldeDatos"
    ''' <summary>
    ''' Inserts every row of aDT into atabla, one INSERT per row over a separate connection. Returns
    ''' an empty string on success, or the first error message after showing it; rows inserted
    ''' before the failure remain.
    ''' </summary>
    Friend Function escribeDataTable(ByVal atabla As String, ByVal aDT As DataTable) As String
        Dim cols As Integer
        Dim i As Integer

        Dim consulta As String = ""
        Dim consultaAux As String
        'construyendo cabecera:
        consulta = "INSERT INTO " & atabla & "("
        Dim coma As Integer = 0
        For Each col As DataColumn In aDT.Columns
            If coma = 0 Then
                coma = 1
            Else
                consulta &= ","
            End If

            ' Captions must match the target table's column names, and their order fixes the order
            ' of the values below.
            consulta &= col.Caption.ToString
        Next
        consulta &= ") values("
        Dim comando As OleDbCommand = New OleDbCommand
        Using conex As OleDbConnection = New OleDbConnection(MiConexion.ConnectionString)

            conex.Open()

            cols = aDT.Columns.Count

            'iterandoDtsuperior:
            Dim fila As DataRow
            For Each fila In aDT.Rows
                consultaAux = consulta
                For i = 0 To cols - 1
                    If i > 0 Then
                        consultaAux &= ","
                    End If
                    ' Null cells are overwritten with 0 in aDT itself, so the caller's table
                    ' changes and the value is written as a number.
                    If IsDBNull(fila(i)) Then
                        fila(i) = 0
                    End If

                    ' Values that IsNumeric accepts, including numeric strings, are written
                    ' unquoted in invariant culture. Anything else becomes a quoted literal with
                    ' its single quotes doubled.
                    If IsNumeric(fila(i)) = False Then
                        consultaAux &= "'"
                        consultaAux &= fila(i).ToString.Replace("'", "''")
                        consultaAux &= "'"
                    Else
                        consultaAux &= CDbl(fila(i)).ToString(CultureInfo.InvariantCulture)
                    End If
                Next i
                consultaAux &= ")"
                Try

                    comando.CommandText = consultaAux
                    comando.Connection = conex
                    comando.ExecuteNonQuery()

                Catch ex As Exception
                    MsgBox(ex.Message)
                    Return ex.Message
                End Try
            Next fila

            conex.Close()
            conex.ResetState()
        End Using

        Return ""

    End Function
    ''' <summary>
    ''' Deletes the rows where asFiltro equals the text of aFiltro inserted as is, so a text value
    ''' must carry its own quotes. Returns the result of EjecutaComando.
    ''' </summary>
    Friend Function BorraRegistro(ByVal asTabla As String, ByVal asFiltro As String, ByVal aFiltro As Object) As Boolean
        Dim asSentencia As String = "DELETE From " & asTabla & " WHERE " & asFiltro & "=" & aFiltro.ToString
        Return EjecutaComando(asSentencia)
    End Function
    ''' <summary>
    ''' Runs one statement over a fresh connection and returns False when execution fails. A failure
    ''' to open the connection lies outside the Try and propagates as an exception instead.
    ''' </summary>
    Public Function EjecutaComando(ByVal asSentencia As String) As Boolean
        Dim comando As OleDbCommand = New OleDbCommand
        Using conex As OleDbConnection = New OleDbConnection(MiConexion.ConnectionString)
            conex.Open()
            Try

                comando.CommandText = asSentencia
                comando.Connection = conex
                comando.ExecuteNonQuery()

            Catch
                Return False
            End Try

            conex.Close()
            conex.ResetState()
        End Using

        Return True
    End Function
    ''' <summary>
    ''' Applies x' = x*factorX + deltaX and y' = y*factorY + deltaY to each element and then to each
    ''' polyline point of the scenario; for example, X = 100 with factor 2 and delta 5 becomes 205.
    ''' An error shows a message and skips the remaining rows of that table, but the points are
    ''' still processed after an element failure.
    ''' </summary>
    Public Sub moverCoordenadas(deltaX As Double, deltaY As Double, factorX As Double, factorY As Double)
        Dim dt As DataTable
        dt = dtConsultaBD("select * From GIS_Elementos where CodEscenario=" & Escenario)
        Dim consulta As String
        'Elementos:
        Using conex As OleDbConnection = New OleDbConnection(MiConexion.ConnectionString)
            conex.Open()
            consulta = "update GIS_Elementos set "
            Try
                For Each fila As DataRow In dt.Rows
                    Dim x As Double = fila("X") * factorX + deltaX
                    Dim y As Double = fila("Y") * factorY + deltaY
                    ' Invariant culture keeps a period as the decimal separator in the SQL text.
                    Dim sentencia As String = consulta & " X=" & x.ToString(CultureInfo.InvariantCulture) & ", Y=" & y.ToString(CultureInfo.InvariantCulture) & " where (CodElemento=" & fila("CodElemento") & " and CodEscenario=" & Escenario & ")"
                    Dim comando = New OleDbCommand
                    comando.CommandText = sentencia
                    comando.Connection = conex
                    comando.ExecuteNonQuery()
                Next
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            conex.Close()
            conex.ResetState()
        End Using
        'Puntos:
        dt = dtConsultaBD("select * From GIS_Puntos where CodEscenario=" & Escenario)
        Using conex As OleDbConnection = New OleDbConnection(MiConexion.ConnectionString)
            conex.Open()
            consulta = "update GIS_Puntos set "
            Try
                For Each fila As DataRow In dt.Rows
                    Dim x As Double = fila("X") * factorX + deltaX
                    Dim y As Double = fila("Y") * factorY + deltaY
                    ' Points are identified by element, Orden and Trazado in addition to scenario.
                    Dim sentencia As String = consulta & " X=" & x.ToString(CultureInfo.InvariantCulture) & ", Y=" & y.ToString(CultureInfo.InvariantCulture) & " where (CodElemento=" & fila("CodElemento") & " and CodEscenario=" & Escenario & " and Orden=" & fila("Orden") & " and Trazado=" & fila("Trazado") & ")"
                    Dim comando = New OleDbCommand
                    comando.CommandText = sentencia
                    comando.Connection = conex
                    comando.ExecuteNonQuery()
                Next

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            conex.Close()
            conex.ResetState()
        End Using

    End Sub
#End Region

    ''' <summary>
    ''' Returns the flow-file title stored for CodDato after dropping disallowed characters. If
    ''' anything was dropped or the result is empty, CodDato is appended and the new title is saved
    ''' back; for example, "rio 1.txt" with CodDato 7 becomes "rio1.txt7". A missing row reads as
    ''' empty and gives just "7".
    ''' </summary>
    Friend Function leeValidaNombreArchivo(CodDato As Integer) As String

        Dim titulo_actual As String = sConsultaBD("select Titulo from TauxArchivos where CodEscenario=" & Escenario & " and CodDato=" & CodDato & " and TipoDato=202")
        Dim titulo As String = ""
        Dim valorASCII As Integer
        Dim car As Char
        Dim resultado As Boolean = False

        If titulo_actual.Length > 0 Then
            Dim index As Integer

            For index = 0 To titulo_actual.Length - 1
                car = CChar(titulo_actual.Substring(index, 1))
                valorASCII = Asc(car)
                ' Codes 48–57, 65–90 and 97–122 are ASCII digits and upper and lower case letters;
                ' 92 is a backslash, 46 a period, and 58 a colon, which is kept only at index 2.
                If (valorASCII > 47 And valorASCII < 58) Or (valorASCII > 64 And valorASCII < 91) Or (valorASCII > 96 And valorASCII < 123) Or valorASCII = 92 Or valorASCII = 46 Or (valorASCII = 58 And index = 2) Then
                    titulo &= car.ToString
                Else
                    resultado = True
                End If
            Next
        End If
        If titulo.Length < 1 Then
            resultado = True
        End If
        If resultado = True Then
            'si encuentra caracteres inválidos lo cambia a un nombre por defecto:
            titulo &= CodDato.ToString
            ' The stored title is replaced only when characters were dropped or the title was
            ' empty.
            Dim miSentencia As Object = "UPDATE TauxArchivos SET Titulo='" & titulo & "' WHERE CodEscenario=" & Escenario & " and CodDato=" & CodDato & " and TipoDato=202"
            EjecutaComando(CStr(miSentencia))
        End If

        Return titulo
    End Function


    ''' <summary>
    ''' Exports the current scenario's rows of a fixed list of tables to one file per table, named
    ''' after the table with a .bdatx extension, in the database folder. Export runs only after
    ''' CompruebaVersion_TPV has confirmed or upgraded the schema. Each file holds a line with date,
    ''' time and database path, a NumRegistros tag, the row count, then a tag line per column other
    ''' than CodEscenario followed by all its values on one tab-separated line. Tables with no rows
    ''' produce no file.
    ''' </summary>
    Public Sub CopiaTodoaCSV_inv()
        If Not CompruebaVersion_TPV() Then Exit Sub
        Dim MiAdaptador As OleDbDataAdapter
        Dim miSelect As String = "select * from "
        Dim miWhere As String = " where CodEscenario=" & Escenario & " order by "

        Dim aTabla() As String = {"Escenario", "TAuxEscElem", "TAuxMensualMedio", "TAuxMensualHistor", "Aportacion", "Embalses", "TAuxGeomEmb", "DemandaCons", "TomaDemanda", "Conducciones", "XDEscenario", "XDConduccion", "XDTomaEmbalse", "XDEmbalse", "XDIsop", "ElemRetorno", "CentralHidro", "Acuiferos", "BombeosAdic"}
        ' Entry j gives the ORDER BY for aTabla(j), so the two arrays must keep the same length
        ' and order.
        Dim Camposorden() As String = {"CodEscenario", "CodTipoElem,NumUser", "CodElemento", "TipoDato,CodElemento,Annio,Mes", "CodElemento", "CodElemento", "CodElemento,pVolumen", "CodElemento", "CodElemento", "CodElemento", "CodEscenario", "CodElemento", "CodElemento", "CodElemento", "NGrupo", "CodElemento", "CodElemento", "CodElemento", "CodElemento"}
        Dim NomArch As String = My.Computer.FileSystem.GetParentPath(NomFile)

        Dim msDatos As String = DateString & " " & TimeString & " " & NomFile & vbNewLine
        msDatos &= "<NumRegistros>" & vbNewLine
        Dim j As Integer = 0
        For Each tabla In aTabla
            Dim miTablaEs As New DataTable
            MiAdaptador = New OleDbDataAdapter(miSelect & tabla & miWhere & Camposorden(j), MiConexion)
            j += 1
            Try
                MiAdaptador.Fill(miTablaEs)
            Catch ex As Exception
                ' A failing table stops the whole export; files already written remain.
                Throw New Exception("ERROR tabla: " & tabla & ex.ToString)
            End Try
            Dim msCabecera As String = ""
            Dim ic As Integer = 0 ' contador de columnas
            ' nCol holds the row count and is used to place tabs only between values.
            Dim nCol As Integer = miTablaEs.Rows.Count

            If nCol > 0 Then
                For Each dc As DataColumn In miTablaEs.Columns
                    ' CodEscenario is skipped but still advances ic, which must match the column
                    ' position used to index each row.
                    If dc.ColumnName = "CodEscenario" Then
                        ic += 1
                    Else

                        msCabecera &= "<" & dc.ColumnName & ">" & vbNewLine
                        ' escribe datos
                        Dim ir As Integer = 1
                        For Each dr As DataRow In miTablaEs.Rows
                            ' Quoting is decided once per column from the first row: if that value
                            ' is numeric, the whole column is written bare; otherwise every value
                            ' is wrapped in double quotes.
                            If IsNumeric(miTablaEs.Rows(0)(ic)) Then
                                msCabecera &= dr(ic).ToString
                            Else
                                msCabecera &= """"c & dr(ic) & """"c
                            End If
                            If ir < nCol Then msCabecera &= vbTab
                            ir += 1
                        Next
                        msCabecera &= vbNewLine
                        ic += 1
                    End If
                Next

                msCabecera &= vbNewLine

                ' The header is prepended last because the row count line must come before the
                ' column blocks. The False argument overwrites any earlier file.
                msCabecera = msDatos & miTablaEs.Rows.Count.ToString & vbNewLine & msCabecera
                ' y ya está, escribimos en archivo
                My.Computer.FileSystem.WriteAllText(NomArch & "\" & tabla & ".bdatx", msCabecera, False)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Checks the database version and brings the model-14 tables up to date. A BaseDatos value
    ''' below 4.419 stops with a message and returns False. Otherwise the stored model version, or 0
    ''' for a newly inserted row, selects the upgrade steps. vBD is not reread, so every step whose
    ''' threshold exceeds the starting version runs in order; a stored 0.1 runs the 0.11 and 0.12
    ''' steps. Any failure is thrown as an exception.
    ''' </summary>
    Private Function CompruebaVersion_TPV() As Boolean
        'compruebo que esta bda paso variable
        Try
            Dim lsAux As String
            lsAux = sConsultaBD("SELECT BaseDatos FROM Version")
            Dim vBD As Single
            ' Val reads the leading number of the text and gives 0 for an empty or missing value,
            ' which fails the check.
            vBD = CSng(Val(lsAux))
            If vBD < 4.419 Then
                MsgBox("NO SE PUEDE CONTINUAR." + vbNewLine + "Actualice su versión de aquatool. " + vbNewLine + "Después abra el proyecto y guarde los cambios.")
                Return False
            End If

            Dim dt As DataTable = dtConsultaBD("SELECT Version from Modelos where CodModelo=14")
            If dt.Rows.Count = 0 Then ' si no esta dado de alta el modelo
                ' Registers the model with version 0, so all upgrade steps below apply.
                InserSQL("INSERT INTO Modelos(CodModelo, NombreCorto, NombreLargo, Version) VALUES (14,'OptiDia', 'Programa para la optimización de modelos en escala libre',0.00)")
                vBD = 0
            Else
                vBD = CSng(dt.Rows(0).Item(0))
            End If
            If vBD < 0.099 Then


                Using conex As OleDbConnection = New OleDbConnection(MiConexion.ConnectionString)
                    Dim comando As New OleDbCommand
                    comando.Connection = conex
                    Try
                        conex.Open()
                        comando.CommandText = _
                            "create table XDEscenario (CodEscenario long, DatoMensual long, Escala long, Paso1 long, Agnio1 long, NumPOpt long,NumPSalto long,NumPasos long,constraint pk primary key (CodEscenario ))"
                        comando.ExecuteNonQuery()
                        comando.CommandText = _
                         "create table XDConduccion (CodEscenario long, CodElemento long, QMaxGest float, constraint pk primary key (CodEscenario,CodElemento))"
                        comando.ExecuteNonQuery()

                        comando.CommandText = _
                         "create table XDEmbalse (CodEscenario long, CodElemento long, Capacidad float, constraint pk primary key (CodEscenario,CodElemento))"
                        comando.ExecuteNonQuery()
                        comando.CommandText = _
                         "create table XDTomaEmbalse (CodEscenario long, CodElemento long,Cota0 float, coefA float, coefB float, constraint pk primary key (CodEscenario,CodElemento))"
                        comando.ExecuteNonQuery()

                        ' The version is recorded only after every table of this step has been
                        ' created.
                        comando.CommandText = _
                         "UPDATE(Modelos)SET Version=0.1 WHERE CodModelo=14"
                        comando.ExecuteNonQuery()
                        conex.Close()
                    Catch ex As Exception
                        Throw New Exception(ex.Message & " preparando bda para paso variable")
                    End Try
                End Using
            End If
            If vBD < 0.109 Then
                Using conex As OleDbConnection = New OleDbConnection(MiConexion.ConnectionString)
                    Dim comando As New OleDbCommand
                    comando.Connection = conex
                    Try
                        conex.Open()
                        comando.CommandText = _
                            "create table XDIsop (CodEscenario long,NGrupo long, ActivaControlIsop long, constraint pk primary key (CodEscenario,NGrupo ))"
                        comando.ExecuteNonQuery()

                        comando.CommandText = _
                         "UPDATE(Modelos)SET Version=0.11 WHERE CodModelo=14"
                        comando.ExecuteNonQuery()
                        conex.Close()
                    Catch ex As Exception
                        Throw New Exception(ex.Message & " actualizando version 0.11")
                    End Try
                End Using
            End If
            If vBD < 0.119 Then
                Using conex As OleDbConnection = New OleDbConnection(MiConexion.ConnectionString)
                    Dim comando As New OleDbCommand
                    comando.Connection = conex
                    Try
                        conex.Open()
                        comando.CommandText = _
                            "create table XDCostos (CodEscenario long,CodElemento long, IdCosto char(10), Valor long, constraint pk primary key (CodEscenario,CodElemento ))"
                        comando.ExecuteNonQuery()
                        comando.CommandText = _
                         "UPDATE(Modelos)SET Version=0.12 WHERE CodModelo=14"
                        comando.ExecuteNonQuery()
                        conex.Close()
                    Catch ex As Exception
                        Throw New Exception(ex.Message & " actualizando version 0.12")
                    End Try
                End Using
            End If
            'reabre la base de datos:
            CerrarBDA()
            ' The export that follows reads through this reopened connection.
            AbrirBDA()
        Catch ex As Exception
            ' Only the message of the inner exception is kept; its type and stack trace do not
            ' reach the caller.
            Throw New Exception(ex.Message)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Executes one statement over its own connection and returns True. On any failure it throws
    ''' with the statement text rather than returning False.
    ''' </summary>
    Private Function InserSQL(ByVal asSQL As String) As Boolean
        ' inserta una línea en la tabla
        Using conex As OleDbConnection = New OleDbConnection(MiConexion.ConnectionString)
            Dim comando As New OleDbCommand(asSQL)
            comando.Connection = conex
            Try
                conex.Open()
                comando.ExecuteNonQuery()
                Return True
            Catch ex As Exception
                Throw New Exception("error en " & asSQL)
            End Try

        End Using
    End Function

End Class
