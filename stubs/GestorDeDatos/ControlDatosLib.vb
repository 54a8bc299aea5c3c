' Sustituto de GestorDeDatos.ControlDatosLib (gestor de resultados, biblioteca externa que aquí no
' hay): sólo los miembros a los que llaman la ventana principal (002) y exTopo (006). Lee los
' archivos .info que escriben los sustitutos de los programas de cálculo (stubs/Calculo) y los pasa
' a tablas, a la base de datos del proyecto, a la tabla de garantías y al gráfico dinámico.
Imports System.Data.OleDb
Imports System.Globalization
Imports System.IO
Imports System.Text

''' <summary>
''' Lleva los resultados de una simulación (archivos .info del escenario) a la base de datos del
''' proyecto y hace su gráfico dinámico.
''' </summary>
Public Class ControlDatosLib

    ''' <summary>Archivos de resultados que se pueden leer.</summary>
    Public Enum tipoArchivoResultado
        Simges = 0
    End Enum

    ''' <summary>Programa que ha escrito los resultados.</summary>
    Public Enum eFuenteDeDatos
        Aquatool = 0
    End Enum

    Private ReadOnly _rutas As New Dictionary(Of Integer, String)

    Public Property Idioma As String = "es"
    Public Property rutaEscenario As String = ""
    Public Property rutaBDAQT As String = ""
    Public Property CodEscenario As Integer

    Public Sub CambiarIdioma(ByVal idioma As String)
        Me.Idioma = idioma
    End Sub

    ''' <summary>Ruta del archivo de resultados de cada tipo.</summary>
    Public Property RutaArchivResult(ByVal tipo As Integer) As String
        Get
            Dim ruta As String = Nothing
            Return If(_rutas.TryGetValue(tipo, ruta), ruta, "")
        End Get
        Set(value As String)
            _rutas(tipo) = value
        End Set
    End Property

    Private _resultados As DataTable

    ''' <summary>
    ''' Lee el archivo de resultados (RutaArchivResult(0)): con Simges, simges.info (una tabla
    ''' CodElemento, NumUser, Nombre, Agnio, Mes, Demanda, Suministro); si no, EvalHid.info (una
    ''' tabla CodElemento, Agnio, Mes, Valor: la serie de cada aportación). Lanza
    ''' FileNotFoundException si no existe.
    ''' </summary>
    Private Function LeerResultados(ByVal Simges As Boolean) As DataTable
        Dim lsArch As String = RutaArchivResult(0)
        If Not File.Exists(lsArch) Then Throw New FileNotFoundException("No existe el archivo de resultados", lsArch)
        Dim laLin() As String = File.ReadAllLines(lsArch, Encoding.GetEncoding(28591))
        Dim dt As New DataTable(If(Simges, "ResultadosDemandas", "ResultadosEvalHid"))
        If Simges Then
            dt.Columns.Add("CodElemento", GetType(Integer)) : dt.Columns.Add("NumUser", GetType(Integer))
            dt.Columns.Add("Nombre", GetType(String)) : dt.Columns.Add("Agnio", GetType(Integer))
            dt.Columns.Add("Mes", GetType(Integer)) : dt.Columns.Add("Demanda", GetType(Double))
            dt.Columns.Add("Suministro", GetType(Double))
            If laLin.Length = 0 OrElse Not laLin(0).StartsWith("SIMGES") Then Throw New InvalidDataException(lsArch & " no es un archivo de resultados de SIMGES")
            Dim laDem() As String = Nothing
            For Each lsLin As String In laLin.Skip(1)
                Dim la() As String = lsLin.Split(vbTab(0))
                If la(0) = "DEMANDA" Then
                    laDem = la
                ElseIf laDem IsNot Nothing AndAlso la.Length = 4 Then
                    dt.Rows.Add(CInt(laDem(1)), CInt(laDem(2)), laDem(3), CInt(la(0)), CInt(la(1)),
                                Double.Parse(la(2), CultureInfo.InvariantCulture), Double.Parse(la(3), CultureInfo.InvariantCulture))
                End If
            Next
        Else
            ' EvalHid.info: CODELEMENTOS (tipos, aportación de destino y acuífero de cada columna,
            ' tras las dos de fecha) y SERIES (mes, año y un valor por columna).
            dt.Columns.Add("CodElemento", GetType(Integer)) : dt.Columns.Add("Agnio", GetType(Integer))
            dt.Columns.Add("Mes", GetType(Integer)) : dt.Columns.Add("Valor", GetType(Double))
            Dim liCod As Integer = Array.IndexOf(laLin, "<CODELEMENTOS>"), liSer As Integer = Array.IndexOf(laLin, "<SERIES>")
            If liCod < 0 OrElse liSer < 0 Then Throw New InvalidDataException(lsArch & " no es un archivo de resultados de EvalHid")
            Dim laDestino() As String = laLin(liCod + 2).Split(vbTab(0))
            For Each lsLin As String In laLin.Skip(liSer + 1).TakeWhile(Function(l) Not l.StartsWith("<"))
                Dim la() As String = lsLin.Split(vbTab(0))
                For i As Integer = 2 To Math.Min(la.Length, laDestino.Length) - 1
                    dt.Rows.Add(CInt(laDestino(i)), CInt(la(1)), CInt(la(0)), Double.Parse(la(i), CultureInfo.InvariantCulture))
                Next
            Next
        End If
        Return dt
    End Function

    ''' <summary>
    ''' Pasa los resultados a la base de datos del proyecto (rutaBDAQT), a una tabla con su nombre
    ''' (se crea si falta) con las filas del escenario CodEscenario, que sustituyen a las que hubiera.
    ''' </summary>
    Public Sub ExportarResultsToBD(ByVal Simges As Boolean)
        _resultados = LeerResultados(Simges)
        Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & rutaBDAQT)
            cn.Open()
            Dim lsCols As String = String.Join(", ", _resultados.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName & " " & If(c.DataType Is GetType(String), "TEXT", If(c.DataType Is GetType(Double), "DOUBLE", "INTEGER"))))
            Try
                Using cmd As New OleDbCommand("CREATE TABLE " & _resultados.TableName & " (CodEscenario INTEGER, " & lsCols & ")", cn)
                    cmd.ExecuteNonQuery()
                End Using
            Catch ex As OleDbException
                ' La tabla ya existe.
            End Try
            Using cmd As New OleDbCommand("DELETE FROM " & _resultados.TableName & " WHERE CodEscenario = ?", cn)
                cmd.Parameters.AddWithValue("CodEscenario", CodEscenario)
                cmd.ExecuteNonQuery()
            End Using
            Dim lsIns As String = "INSERT INTO " & _resultados.TableName & " (CodEscenario, " &
                String.Join(", ", _resultados.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)) & ") VALUES (?" &
                String.Concat(Enumerable.Repeat(", ?", _resultados.Columns.Count)) & ")"
            Using tr = cn.BeginTransaction()
                For Each r As DataRow In _resultados.Rows
                    Using cmd As New OleDbCommand(lsIns, cn, tr)
                        cmd.Parameters.AddWithValue("CodEscenario", CodEscenario)
                        For Each c As DataColumn In _resultados.Columns
                            cmd.Parameters.AddWithValue(c.ColumnName, r(c))
                        Next
                        cmd.ExecuteNonQuery()
                    End Using
                Next
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Garantías de cada demanda calculadas con los resultados de SIMGES (RutaArchivResult(0)):
    ''' una columna por CodElemento y nueve filas, de 0 a 1 (1 = sin fallo): 0 meses sin fallo / meses;
    ''' 1 y 2, 1 - máximo déficit en 1 y 2 meses seguidos / demanda de esos meses; 3 años sin fallo /
    ''' años; 4, 5 y 6, 1 - máximo déficit en 1, 2 y 10 años seguidos / su demanda; 7 y 8, 1 - máximo
    ''' déficit en 1 y 10 años seguidos / demanda de un año.
    ''' </summary>
    Public Function DameGarantias() As DataTable
        Dim dtRes As DataTable = LeerResultados(True)
        Dim dt As New DataTable("Garantias")
        dt.Columns.Add("Garantia", GetType(String))
        Dim laNombres() As String = {"NFM", "MDM1", "MDM2", "NFA", "MDA1", "MDA2", "MDA10", "IPH1", "IPH10"}
        Dim laCodigos = dtRes.AsEnumerable.Select(Function(r) CInt(r("CodElemento"))).Distinct.ToArray
        For Each liCod In laCodigos
            dt.Columns.Add(liCod.ToString, GetType(Double))
        Next
        For Each lsNom In laNombres
            dt.Rows.Add(lsNom)
        Next
        For Each liCod In laCodigos
            Dim laFilas = dtRes.AsEnumerable.Where(Function(r) CInt(r("CodElemento")) = liCod).ToArray
            Dim laDem() As Double = laFilas.Select(Function(r) CDbl(r("Demanda"))).ToArray
            Dim laDef() As Double = laFilas.Select(Function(r) Math.Max(0, CDbl(r("Demanda")) - CDbl(r("Suministro")))).ToArray
            Dim liAgnios As Integer = laDem.Length \ 12
            Dim laDemA() As Double = Enumerable.Range(0, liAgnios).Select(Function(a) laDem.Skip(a * 12).Take(12).Sum).ToArray
            Dim laDefA() As Double = Enumerable.Range(0, liAgnios).Select(Function(a) laDef.Skip(a * 12).Take(12).Sum).ToArray
            Dim ldDemAnual As Double = If(liAgnios > 0, laDemA.Average, 0)
            Dim laVal() As Double = {
                If(laDef.Length > 0, laDef.Count(Function(d) d <= 0) / laDef.Length, 1),
                1 - MaxRelativo(laDef, laDem, 1), 1 - MaxRelativo(laDef, laDem, 2),
                If(liAgnios > 0, laDefA.Count(Function(d) d <= 0) / liAgnios, 1),
                1 - MaxRelativo(laDefA, laDemA, 1), 1 - MaxRelativo(laDefA, laDemA, 2), 1 - MaxRelativo(laDefA, laDemA, 10),
                1 - If(ldDemAnual > 0, MaxSuma(laDefA, 1) / ldDemAnual, 0), 1 - If(ldDemAnual > 0, MaxSuma(laDefA, 10) / ldDemAnual, 0)}
            For i As Integer = 0 To laVal.Length - 1
                dt.Rows(i)(liCod.ToString) = laVal(i)
            Next
        Next
        Return dt
    End Function

    ''' <summary>Máximo, en ventanas de n seguidos, del déficit de la ventana entre su demanda.</summary>
    Private Shared Function MaxRelativo(ByVal aDef() As Double, ByVal aDem() As Double, ByVal n As Integer) As Double
        Dim ld As Double = 0
        For i As Integer = 0 To aDef.Length - n
            Dim ldDem As Double = aDem.Skip(i).Take(n).Sum
            If ldDem > 0 Then ld = Math.Max(ld, aDef.Skip(i).Take(n).Sum / ldDem)
        Next
        Return ld
    End Function

    Private Shared Function MaxSuma(ByVal aDef() As Double, ByVal n As Integer) As Double
        Dim ld As Double = 0
        For i As Integer = 0 To aDef.Length - n
            ld = Math.Max(ld, aDef.Skip(i).Take(n).Sum)
        Next
        Return ld
    End Function

    ''' <summary>
    ''' Gráfico dinámico de los resultados del escenario (rutaEscenario): GraficoDinamico.svg, una
    ''' línea por demanda con el suministro mensual de simges.info (si lo hay) y el texto de
    ''' gescal.info.
    ''' </summary>
    Public Sub GenerarGD()
        Dim sb As New StringBuilder
        sb.AppendLine("<svg xmlns=""http://www.w3.org/2000/svg"" width=""600"" height=""320"">")
        Dim lsSimges As String = Path.Combine(rutaEscenario, "simges.info")
        If File.Exists(lsSimges) Then
            RutaArchivResult(0) = lsSimges
            Dim dt As DataTable = LeerResultados(True)
            Dim ldMax As Double = Math.Max(1, dt.AsEnumerable.Select(Function(r) CDbl(r("Suministro"))).DefaultIfEmpty(0).Max)
            For Each g In dt.AsEnumerable.GroupBy(Function(r) CInt(r("CodElemento")))
                Dim la = g.ToArray
                Dim lsPuntos As String = String.Join(" ", Enumerable.Range(0, la.Length).Select(Function(i) (20 + i * 560.0 / Math.Max(1, la.Length - 1)).ToString("0.#", CultureInfo.InvariantCulture) & "," & (300 - CDbl(la(i)("Suministro")) / ldMax * 280).ToString("0.#", CultureInfo.InvariantCulture)))
                sb.AppendLine("  <polyline fill=""none"" stroke=""blue"" points=""" & lsPuntos & """><title>" & Security.SecurityElement.Escape(la(0)("Nombre").ToString) & "</title></polyline>")
            Next
        End If
        Dim lsGescal As String = Path.Combine(rutaEscenario, "gescal.info")
        If File.Exists(lsGescal) Then
            sb.AppendLine("  <text x=""20"" y=""15"">" & Security.SecurityElement.Escape(File.ReadAllText(lsGescal, Encoding.GetEncoding(28591)).Trim) & "</text>")
        End If
        sb.AppendLine("</svg>")
        File.WriteAllText(Path.Combine(rutaEscenario, "GraficoDinamico.svg"), sb.ToString)
    End Sub

    Public Sub Close()
        _resultados = Nothing
    End Sub

End Class
