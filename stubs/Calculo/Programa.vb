' Sustituto de los programas de cálculo que arranca el código (simges.exe, gescal.exe, optiges.exe,
' evalhidc.exe, eGraf.exe) y del visor de texto (notepad.exe), que aquí no hay. Un solo programa
' copiado con cada nombre: hace lo que toca según el nombre con que se arranca. No calcula ningún
' modelo: comprueba el archivo de datos que escriben los escritores de DraveZa (en la carpeta
' actual, la del escenario, como los arranca la ventana principal) y escribe los archivos de
' resultados que luego abren los menús "Ver" y lee el gestor de resultados, con valores sacados de
' los datos (la demanda servida es la demanda).
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Xml.Linq

Public Module Programa

    Private ReadOnly Latin1 As Encoding = Encoding.GetEncoding(28591)

    Public Function Main(ByVal args() As String) As Integer
        Dim lsNombre As String = Path.GetFileNameWithoutExtension(Reflection.Assembly.GetEntryAssembly().Location).ToLowerInvariant
        Try
            Select Case lsNombre
                Case "simges" : Return Simges(Directory.GetCurrentDirectory)
                Case "gescal" : Return Gescal(Directory.GetCurrentDirectory)
                Case "optiges" : Return Optiges(Directory.GetCurrentDirectory)
                Case "evalhidc" : Return EvalHid(Directory.GetCurrentDirectory)
                Case "egraf"
                    ' eGraf sólo recibe aquí el idioma ("<Language>es</Language>") o el XML de un elemento.
                    Console.WriteLine("eGraf: " & String.Join(" ", args))
                    Return 0
                Case Else
                    ' notepad: muestra en la consola el archivo que se le da, en UTF-8 si lo es (los
                    ' informes de los validadores) y si no en Latin-1 (los archivos de los modelos).
                    If args.Length = 0 Then Return 0
                    Dim lsArch As String = String.Join(" ", args).Trim(""""c)
                    If Not File.Exists(lsArch) Then Console.Error.WriteLine("No existe " & lsArch) : Return 1
                    Console.WriteLine("== " & lsArch)
                    Dim laBytes() As Byte = File.ReadAllBytes(lsArch)
                    Try
                        Console.Write(New UTF8Encoding(False, True).GetString(laBytes))
                    Catch ex As DecoderFallbackException
                        Console.Write(Latin1.GetString(laBytes))
                    End Try
                    Return 0
            End Select
        Catch ex As Exception
            Console.Error.WriteLine(lsNombre & ": " & ex.Message)
            Return 2
        End Try
    End Function

#Region "SIMGES"

    ''' <summary>
    ''' Lee simges.dat (cabecera, bloques [APORTACIONES] y [DEMANDAS] y &lt;CODELEMENTOS&gt;) y escribe
    ''' simges.info (suministro mensual de cada demanda), el archivo de resultados en XML (años y
    ''' aportaciones), el eco de datos, el resumen, los anuales y simges.err.
    ''' </summary>
    Private Function Simges(ByVal asCarpeta As String) As Integer
        Dim lsDat As String = Path.Combine(asCarpeta, "simges.dat")
        Dim lsErr As String = Path.Combine(asCarpeta, "simges.err")
        If Not File.Exists(lsDat) Then
            File.WriteAllText(lsErr, "No existe el archivo de datos simges.dat" & vbCrLf, Latin1)
            Return 1
        End If
        Dim laLin() As String = File.ReadAllLines(lsDat, Latin1)
        If laLin.Length < 9 OrElse Not laLin(0).StartsWith("""V ") Then
            File.WriteAllText(lsErr, "simges.dat no es un archivo de datos de SIMGES" & vbCrLf, Latin1)
            Return 1
        End If
        Dim laAgnios() As String = Campos(laLin(4))
        Dim liAgnio1 As Integer = CInt(laAgnios(0)), liNumAgnios As Integer = CInt(laAgnios(1))
        Dim laSalidas() As String = Comillas(laLin(7))  ' ArchFis ArchEco ArchEva ArchCost ArchAnu ArchRes …

        ' Códigos de elemento de cada NumUser de demanda (tipo 30).
        Dim ldCodigos As New Dictionary(Of String, String)
        Dim liCod As Integer = Array.FindIndex(laLin, Function(l) l.StartsWith("<CODELEMENTOS>"))
        If liCod >= 0 Then
            Dim laTipos = laLin(liCod + 1).Split(vbTab), laCods = laLin(liCod + 2).Split(vbTab), laNums = laLin(liCod + 3).Split(vbTab)
            For i As Integer = 0 To laTipos.Length - 1
                If laTipos(i) = "30" Then ldCodigos(laNums(i).Trim) = laCods(i).Trim
            Next
        End If

        Dim loDemandas As New List(Of Tuple(Of String, String, String, Double()))
        Dim liBloque As Integer = Array.IndexOf(laLin, "[DEMANDAS]")
        If liBloque >= 0 Then
            Dim liN As Integer = CInt(laLin(liBloque + 1))
            Dim j As Integer = liBloque + 2
            For k As Integer = 1 To liN
                Dim lsNom As String = laLin(j).Trim(""""c)
                Dim lsNum As String = Campos(laLin(j + 1))(0)
                Dim laMes() As Double = Campos(laLin(j + 2)).Select(Function(v) Double.Parse(v, CultureInfo.InvariantCulture)).ToArray
                loDemandas.Add(Tuple.Create(If(ldCodigos.ContainsKey(lsNum), ldCodigos(lsNum), lsNum), lsNum, lsNom, laMes))
                j += 3
            Next
        End If

        ' simges.info: cabecera y, por demanda, una línea por mes con demanda y suministro.
        Dim sb As New StringBuilder
        sb.AppendLine("SIMGES" & vbTab & liAgnio1 & vbTab & liNumAgnios & vbTab & loDemandas.Count)
        For Each d In loDemandas
            sb.AppendLine("DEMANDA" & vbTab & d.Item1 & vbTab & d.Item2 & vbTab & d.Item3)
            For m As Integer = 0 To liNumAgnios * 12 - 1
                Dim ldDem As Double = If(d.Item4.Length = 12, d.Item4(m Mod 12), 0)
                sb.AppendLine((liAgnio1 + (m + 9) \ 12) & vbTab & ((m + 9) Mod 12 + 1) & vbTab &
                              Num(ldDem) & vbTab & Num(ldDem))
            Next
        Next
        File.WriteAllText(Path.Combine(asCarpeta, "simges.info"), sb.ToString, Latin1)

        Dim lsRes As New StringBuilder
        lsRes.AppendLine("RESUMEN DE RESULTADOS (" & liAgnio1 & ", " & liNumAgnios & " años)")
        For Each d In loDemandas
            lsRes.AppendLine(d.Item3 & vbTab & "demanda anual " & Num(d.Item4.Sum) & vbTab & "suministro anual " & Num(d.Item4.Sum) & vbTab & "garantía 1")
        Next
        ' Archivo de resultados que leen GESCAL y su validador (el segundo de la línea 7): años de la
        ' simulación y nombres de las aportaciones intermedias del bloque [APORTACIONES].
        Dim laAport() As String = {}
        Dim liAport As Integer = Array.IndexOf(laLin, "[APORTACIONES]")
        If liAport >= 0 Then
            laAport = laLin.Skip(liAport + 2).TakeWhile(Function(l) Not l.StartsWith("[")).Where(Function(l) l.StartsWith("""")).ToArray
        End If
        Dim laEntradas() As String = Comillas(laLin(6))
        If laEntradas.Length > 1 AndAlso laEntradas(1).Trim <> "" Then
            Dim xml As New XElement("SIMGES", New XElement("NANY", liNumAgnios), New XElement("NANI", liAgnio1),
                                    New XElement("NAPINT", laAport.Length), New XElement("NOMAPI", String.Join(" ", laAport)))
            xml.Save(Path.Combine(asCarpeta, laEntradas(1).Trim))
        End If
        Escribe(asCarpeta, laSalidas, 0, sb.ToString)                  ' datos físicos, que lee GESCAL
        Escribe(asCarpeta, laSalidas, 1, String.Join(vbCrLf, laLin))   ' eco de datos
        Escribe(asCarpeta, laSalidas, 4, lsRes.ToString)               ' anuales
        Escribe(asCarpeta, laSalidas, 5, lsRes.ToString)               ' resumen
        File.WriteAllText(lsErr, "Sin incidencias" & vbCrLf, Latin1)
        Return 0
    End Function

#End Region

#Region "GESCAL, OPTIGES, EVALHID"

    ''' <summary>
    ''' Lee GesArch.cal (una línea por posición: 1 datos físicos de SIMGES, 2 resultados de SIMGES,
    ''' 5 datos de calidad, 6 aportaciones, 7 coeficientes; 9 a 12 resultados; 14 a 17 calibración;
    ''' 19 errores) y comprueba que están sus archivos de entrada; escribe los de resultados que
    ''' nombra, el de errores y gescal.info.
    ''' </summary>
    Private Function Gescal(ByVal asCarpeta As String) As Integer
        Dim lsArch As String = Path.Combine(asCarpeta, "GesArch.cal")
        If Not File.Exists(lsArch) Then Console.Error.WriteLine("No existe GesArch.cal") : Return 1
        Dim laNombres() As String = File.ReadAllLines(lsArch, Latin1).Select(Function(l) l.Trim.Trim(""""c)).ToArray
        If laNombres.Length < 20 Then Console.Error.WriteLine("GesArch.cal no es un archivo de GESCAL") : Return 1
        Dim lsErr As String = Path.Combine(asCarpeta, laNombres(19))
        Dim lsFaltan As String = String.Join(vbCrLf, {1, 2, 5, 6, 7}.Where(Function(i) laNombres(i) <> "" AndAlso Not File.Exists(Path.Combine(asCarpeta, laNombres(i)))).Select(Function(i) "No existe " & laNombres(i)))
        If lsFaltan <> "" Then File.WriteAllText(lsErr, lsFaltan & vbCrLf, Latin1) : Return 1
        Dim liLineas As Integer = File.ReadAllLines(Path.Combine(asCarpeta, laNombres(1)), Latin1).Length
        Dim liCalidad As Integer = File.ReadAllLines(Path.Combine(asCarpeta, laNombres(5)), Latin1).Length
        Dim lsTexto As String = "GESCAL" & vbTab & laNombres(1) & vbTab & liLineas & " líneas de datos físicos" & vbTab &
                                laNombres(5) & vbTab & liCalidad & " líneas de datos de calidad" & vbCrLf
        For Each i As Integer In {9, 10, 11, 12}
            If laNombres(i) <> "" Then File.WriteAllText(Path.Combine(asCarpeta, laNombres(i)), lsTexto, Latin1)
        Next
        ' Calibración de conducciones y embalses, si su indicador es 1.
        For Each i As Integer In {15, 17}
            If laNombres(i - 1) = "1" AndAlso laNombres(i) <> "" Then File.WriteAllText(Path.Combine(asCarpeta, laNombres(i)), lsTexto, Latin1)
        Next
        File.WriteAllText(lsErr, "Sin incidencias" & vbCrLf, Latin1)
        File.WriteAllText(Path.Combine(asCarpeta, "gescal.info"), lsTexto, Latin1)
        Return 0
    End Function

    ''' <summary>Lee DATGEN.OPT; escribe ecodatos.opt (su eco) y resumen.opt.</summary>
    Private Function Optiges(ByVal asCarpeta As String) As Integer
        Dim lsDat As String = Path.Combine(asCarpeta, "DATGEN.OPT")
        If Not File.Exists(lsDat) Then Console.Error.WriteLine("No existe DATGEN.OPT") : Return 1
        Dim laLin() As String = File.ReadAllLines(lsDat, Latin1)
        File.WriteAllLines(Path.Combine(asCarpeta, "ecodatos.opt"), laLin, Latin1)
        File.WriteAllText(Path.Combine(asCarpeta, "resumen.opt"),
                          "OPTIGES" & vbCrLf & "Datos generales: " & laLin.Length & " líneas" & vbCrLf &
                          String.Join(vbCrLf, laLin.Take(5)) & vbCrLf, Latin1)
        Return 0
    End Function

    ''' <summary>
    ''' Lee Apo_Archivos.inp (cada archivo tras su etiqueta), el archivo de datos del modelo (las
    ''' subcuencas: código, columna de precipitación y aportación a la que desaguan) y la serie de
    ''' precipitación; escribe el archivo de resultados acumulados (EvalHid.info) en la forma que
    ''' leen las herramientas de EvalHid: NUMEROSERIES, CONFIGTABLA (dos columnas de fecha, mes y
    ''' año), CODELEMENTOS (tipo 20 y aportación de destino de cada serie) y SERIES. No calcula
    ''' ningún modelo: la serie de cada subcuenca es su columna de precipitación.
    ''' </summary>
    Private Function EvalHid(ByVal asCarpeta As String) As Integer
        Dim lsArch As String = Path.Combine(asCarpeta, "Apo_Archivos.inp")
        If Not File.Exists(lsArch) Then Console.Error.WriteLine("No existe Apo_Archivos.inp") : Return 1
        Dim laArch() As String = File.ReadAllLines(lsArch, Encoding.UTF8).Select(Function(l) l.Trim.Trim(""""c)).ToArray
        Dim Archivo = Function(asEtiqueta As String) As String
                          Dim i As Integer = Array.IndexOf(laArch, "<" & asEtiqueta & ">")
                          Return If(i >= 0 AndAlso i + 1 < laArch.Length, Path.Combine(asCarpeta, laArch(i + 1)), "")
                      End Function
        Dim lsModelo As String = Archivo("ARCHIVO_DATOS_MODELO"), lsPrecip As String = Archivo("ARCHIVO_PRECIPITACION")
        Dim lsSalida As String = Archivo("ARCHIVO_RES_ACUMULADOS")
        For Each lsNec In {lsModelo, lsPrecip}
            If lsNec = "" OrElse Not File.Exists(lsNec) Then Console.Error.WriteLine("No existe " & lsNec) : Return 1
        Next
        If lsSalida = "" Then Console.Error.WriteLine("Apo_Archivos.inp no nombra el archivo de resultados") : Return 1

        ' Subcuencas del archivo del modelo: (columna de precipitación, aportación de destino).
        Dim lsTextoModelo As String = File.ReadAllText(lsModelo, Encoding.UTF8)
        Dim Valor = Function(asBloque As String, asEtiqueta As String) As String
                        Dim m = RegularExpressions.Regex.Match(asBloque, "<" & asEtiqueta & ">(.*?)</" & asEtiqueta & ">")
                        Return If(m.Success, m.Groups(1).Value.Trim, "0")
                    End Function
        Dim laCuencas = RegularExpressions.Regex.Matches(lsTextoModelo, "<CUENCA>(.*?)</CUENCA>", RegularExpressions.RegexOptions.Singleline).
            Cast(Of RegularExpressions.Match).Select(Function(m) Tuple.Create(CInt(Valor(m.Value, "COL_PRECIP")), Valor(m.Value, "COD_DESAGUE_SUP"))).ToArray

        ' Serie de precipitación: NUMEROSERIES, CONFIGTABLA y las filas tras SERIES (fecha y valores).
        Dim laPrecip() As String = File.ReadAllLines(lsPrecip, Latin1).Select(Function(l) l.Trim).ToArray
        Dim liSeries As Integer = CInt(laPrecip(Array.IndexOf(laPrecip, "<NUMEROSERIES>") + 1))
        Dim liColumnas As Integer = CInt(laPrecip(Array.IndexOf(laPrecip, "<CONFIGTABLA>") + 1))
        Dim liFecha As Integer = liColumnas - liSeries
        Dim laFilas = laPrecip.Skip(Array.IndexOf(laPrecip, "<SERIES>") + 1).Where(Function(l) l <> "" AndAlso Not l.StartsWith("<")).Select(Function(l) Campos(l)).ToArray

        Dim sb As New StringBuilder
        sb.Append("<NUMEROSERIES>" & vbCrLf & laCuencas.Length & vbCrLf & "</NUMEROSERIES>" & vbCrLf)
        sb.Append("<CONFIGTABLA>" & vbCrLf & (laCuencas.Length + 2) & vbCrLf & "</CONFIGTABLA>" & vbCrLf)
        sb.Append("<CODELEMENTOS>" & vbCrLf)
        sb.Append("0" & vbTab & "0" & String.Concat(laCuencas.Select(Function(c) vbTab & "20")) & vbCrLf)
        sb.Append("0" & vbTab & "0" & String.Concat(laCuencas.Select(Function(c) vbTab & c.Item2)) & vbCrLf)
        sb.Append("0" & vbTab & "0" & String.Concat(laCuencas.Select(Function(c) vbTab & "0")) & vbCrLf)
        sb.Append("</CODELEMENTOS>" & vbCrLf & "<SERIES>" & vbCrLf)
        For Each f In laFilas
            ' Mes y año: las dos últimas columnas de fecha (día, mes, año o mes, año).
            Dim lsMes As String = If(liFecha >= 2, f(liFecha - 2), "1"), lsAgnio As String = f(liFecha - 1)
            sb.Append(lsMes & vbTab & lsAgnio)
            For Each c In laCuencas
                sb.Append(vbTab & If(c.Item1 >= 1 AndAlso liFecha + c.Item1 - 1 < f.Length, f(liFecha + c.Item1 - 1), "0"))
            Next
            sb.Append(vbCrLf)
        Next
        sb.Append("</SERIES>" & vbCrLf)
        File.WriteAllText(lsSalida, sb.ToString, Latin1)
        Return 0
    End Function

#End Region

    Private Function Campos(ByVal asLinea As String) As String()
        Return asLinea.Split({" "c, vbTab(0)}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>Los textos entre comillas de una línea.</summary>
    Private Function Comillas(ByVal asLinea As String) As String()
        Dim la() As String = asLinea.Split(""""c)
        Return Enumerable.Range(0, la.Length \ 2).Select(Function(i) la(2 * i + 1)).ToArray
    End Function

    Private Sub Escribe(ByVal asCarpeta As String, ByVal aNombres() As String, ByVal aiIndice As Integer, ByVal asTexto As String)
        If aiIndice < aNombres.Length AndAlso aNombres(aiIndice).Trim <> "" Then
            File.WriteAllText(Path.Combine(asCarpeta, aNombres(aiIndice).Trim), asTexto, Latin1)
        End If
    End Sub

    Private Function Num(ByVal ad As Double) As String
        Return ad.ToString("0.###", CultureInfo.InvariantCulture)
    End Function

End Module
