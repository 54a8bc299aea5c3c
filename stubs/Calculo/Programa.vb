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
                    ' notepad: muestra en la consola el archivo que se le da.
                    If args.Length = 0 Then Return 0
                    Dim lsArch As String = String.Join(" ", args).Trim(""""c)
                    If Not File.Exists(lsArch) Then Console.Error.WriteLine("No existe " & lsArch) : Return 1
                    Console.WriteLine("== " & lsArch)
                    Console.Write(File.ReadAllText(lsArch, Latin1))
                    Return 0
            End Select
        Catch ex As Exception
            Console.Error.WriteLine(lsNombre & ": " & ex.Message)
            Return 2
        End Try
    End Function

#Region "SIMGES"

    ''' <summary>
    ''' Lee simges.dat (cabecera, bloque [DEMANDAS] y &lt;CODELEMENTOS&gt;) y escribe simges.info
    ''' (suministro mensual de cada demanda), el eco de datos, el resumen, los anuales y simges.err.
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
        Escribe(asCarpeta, laSalidas, 1, String.Join(vbCrLf, laLin))   ' eco de datos
        Escribe(asCarpeta, laSalidas, 4, lsRes.ToString)               ' anuales
        Escribe(asCarpeta, laSalidas, 5, lsRes.ToString)               ' resumen
        File.WriteAllText(lsErr, "Sin incidencias" & vbCrLf, Latin1)
        Return 0
    End Function

#End Region

#Region "GESCAL, OPTIGES, EVALHID"

    ''' <summary>Lee GesArch.cal y el archivo de datos físicos; escribe los de resultados que nombra y gescal.info.</summary>
    Private Function Gescal(ByVal asCarpeta As String) As Integer
        Dim lsArch As String = Path.Combine(asCarpeta, "GesArch.cal")
        If Not File.Exists(lsArch) Then Console.Error.WriteLine("No existe GesArch.cal") : Return 1
        Dim laNombres() As String = File.ReadAllLines(lsArch, Latin1).Where(Function(l) l.StartsWith("""")).Select(Function(l) l.Trim(""""c)).ToArray
        Dim lsFis As String = Path.Combine(asCarpeta, laNombres(0))
        If Not File.Exists(lsFis) Then Console.Error.WriteLine("No existe " & laNombres(0)) : Return 1
        Dim liLineas As Integer = File.ReadAllLines(lsFis, Latin1).Length
        Dim lsTexto As String = "GESCAL" & vbTab & laNombres(0) & vbTab & liLineas & " líneas de datos físicos" & vbCrLf
        ' Tras los archivos de entrada (físicos, resultados, Tabla.txt, calidad, aportaciones,
        ' coeficientes) vienen los de resultados.
        For i As Integer = 6 To laNombres.Length - 1
            File.WriteAllText(Path.Combine(asCarpeta, laNombres(i)), lsTexto, Latin1)
        Next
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

    ''' <summary>Lee Apo_Archivos.inp y las series que nombra; escribe evalhid.info con la suma de cada una.</summary>
    Private Function EvalHid(ByVal asCarpeta As String) As Integer
        Dim lsArch As String = Path.Combine(asCarpeta, "Apo_Archivos.inp")
        If Not File.Exists(lsArch) Then Console.Error.WriteLine("No existe Apo_Archivos.inp") : Return 1
        Dim sb As New StringBuilder("EVALHID" & vbCrLf)
        For Each lsLin As String In File.ReadAllLines(lsArch, Latin1)
            Dim lsNom As String = lsLin.Trim.Trim(""""c)
            Dim lsRuta As String = Path.Combine(asCarpeta, lsNom)
            If lsNom = "" OrElse Not File.Exists(lsRuta) Then Continue For
            Dim ldSuma As Double = 0
            For Each lsDato In File.ReadAllLines(lsRuta, Latin1)
                For Each v In Campos(lsDato)
                    Dim d As Double
                    If Double.TryParse(v, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then ldSuma += d
                Next
            Next
            sb.AppendLine(lsNom & vbTab & Num(ldSuma))
        Next
        File.WriteAllText(Path.Combine(asCarpeta, "evalhid.info"), sb.ToString, Latin1)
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
