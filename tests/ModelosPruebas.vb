Imports System.Data.OleDb
Imports Xunit
Imports AQTData
Imports AQTLibValidacionDatosDMA

''' <summary>
''' La cadena de cada modelo del menú Modelos, como la unen los manejadores de la ventana principal
''' (Main.9, 12, 14 y 15): validar el escenario en su carpeta, escribir los datos (001), arrancar el
''' programa de cálculo (el sustituto de stubs/Calculo, en la carpeta del escenario, como Shell) y
''' leer lo que deja: los visores, el gestor de resultados y las herramientas de EvalHid.
''' </summary>
Public Class ModelosPruebas

    ''' <summary>Como mnuValidar*_Click: el validador del escenario, en la carpeta del escenario.</summary>
    Private Shared Function Validar(ByVal datos As Data, ByVal modelo As eModelos, ByRef mensaje As String) As TipoResultadoRevision
        Dim anterior As String = IO.Directory.GetCurrentDirectory()
        IO.Directory.SetCurrentDirectory(EscrituraPruebas.CarpetaEscenario(datos))
        Try
            mensaje = ""
            Return New clsValidador(datos.praBaseDatos, datos.praCodEscenario).Escenario(mensaje, modelo)
        Finally
            IO.Directory.SetCurrentDirectory(anterior)
        End Try
    End Function

    ''' <summary>
    ''' Arranca el programa de cálculo en la carpeta del escenario y espera a que acabe, como el
    ''' Shell de la ventana principal. El sustituto es un solo programa que hace lo que toca según
    ''' su nombre: como la compilación de 002, se copia con el nombre pedido junto a las pruebas.
    ''' </summary>
    Private Shared Function Arrancar(ByVal nombre As String, ByVal datos As Data) As Integer
        Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, nombre & ".exe")
        If nombre <> "simges" Then IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "simges.exe"), exe, True)
        Using proceso As Process = Process.Start(New ProcessStartInfo(exe) With {.UseShellExecute = False, .WorkingDirectory = EscrituraPruebas.CarpetaEscenario(datos)})
            If Not proceso.WaitForExit(60000) Then proceso.Kill() : Throw New TimeoutException(nombre & " no ha terminado")
            Return proceso.ExitCode
        End Using
    End Function

    ''' <summary>Como mnuEjecutarSimges_Click: escribe los datos en la carpeta del escenario y arranca simges.exe.</summary>
    Private Shared Sub EjecutarSimges(ByVal datos As Data)
        Dim anterior As String = IO.Directory.GetCurrentDirectory()
        IO.Directory.SetCurrentDirectory(EscrituraPruebas.CarpetaEscenario(datos))
        Try
            Assert.Equal("", New DraveZa.simges().EscribeSimges(datos.praBaseDatos, datos.praCodEscenario))
        Finally
            IO.Directory.SetCurrentDirectory(anterior)
        End Try
        Assert.Equal(0, Arrancar("simges", datos))
    End Sub

    Private Shared Sub Ejecutar(ByVal datos As Data, ByVal sql As String)
        Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & datos.praBaseDatos)
            cn.Open()
            Using cmd As New OleDbCommand(sql, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SimgesValidaEscribeYDejaLosResultadosQueLeeGescal()
        Dim datos As Data = EscrituraPruebas.ProyectoConEsquema()
        Dim mensaje As String = Nothing
        Assert.Equal(TipoResultadoRevision.SinErrores, Validar(datos, eModelos.eSimges, mensaje))
        EjecutarSimges(datos)
        Dim salida = XDocument.Load(IO.Path.Combine(EscrituraPruebas.CarpetaEscenario(datos), "salanupp.tmp")).Root
        Assert.Equal("2", salida.Element("NAPINT").Value)
        Assert.Equal("1980", salida.Element("NANI").Value)
        Assert.Equal("""Aportación 1"" ""Aportación 2""", salida.Element("NOMAPI").Value)
        ' Los visores del menú Ver abren el resumen y las incidencias (ArchivosSimulacion).
        Assert.Contains("Riego Vega", IO.File.ReadAllText(IO.Path.Combine(EscrituraPruebas.CarpetaEscenario(datos), "simges.res"), Text.Encoding.GetEncoding(28591)))
    End Sub

    ''' <summary>
    ''' Una aportación que toma su serie de una columna del archivo de aportaciones (FuenteDatos 3),
    ''' escrito como lo deja SIMGES, sin línea de cierre tras la última fila: al escribir los datos el
    ''' archivo se reescribe y su último mes conserva el valor.
    ''' </summary>
    <Fact>
    Public Sub SimgesReescribeElArchivoDeAportacionesConSuUltimoMes()
        Dim datos As Data = EscrituraPruebas.ProyectoConEsquema()
        Dim esc As AQTDataSet.EscenarioRow = datos.DameEscenarioActual()
        Dim aportacion As AQTDataSet.AportacionRow = datos.DameAportacionRow(22)
        aportacion.FuenteDatos = 3
        datos.UpdateAportacionRow(aportacion)
        Ejecutar(datos, "UPDATE TAuxArchivos SET Columna = 1 WHERE CodDato = 22 AND TipoDato = 202")
        Dim archivo As String = IO.Path.Combine(EscrituraPruebas.CarpetaEscenario(datos), esc.ArchAport)
        Dim sb As New Text.StringBuilder("""APORTACIONES""" & vbCrLf & """M""" & vbCrLf & """E""" & vbCrLf & "1" & vbCrLf & vbTab & "AÑO" & vbTab & "MES" & vbTab & "apo22" & vbCrLf)
        For m As Integer = 0 To esc.NumAgnios * 12 - 1
            sb.Append((esc.Agnio1 + (m + 9) \ 12) & vbTab & ((m + 9) Mod 12 + 1) & vbTab & (m + 1) & vbCrLf)
        Next
        IO.File.WriteAllText(archivo, sb.ToString)
        Assert.Equal("", New DraveZa.simges().EscribeSimges(datos.praBaseDatos, datos.praCodEscenario))
        Dim ultima() As String = IO.File.ReadAllLines(archivo).Last.Split(vbTab(0))
        Assert.Equal(esc.NumAgnios * 12.0, Val(ultima(2)))
    End Sub

    <Fact>
    Public Sub GescalTrasSimgesEscribeYEjecutaConSusArchivosDeResultados()
        Dim datos As Data = EscrituraPruebas.ProyectoConEsquema()
        Dim esc As AQTDataSet.EscenarioRow = datos.DameEscenarioActual()
        esc.SimulaGescal = True
        datos.UpdateEscenario(esc)
        EjecutarSimges(datos)
        Dim mensaje As String = Nothing
        Validar(datos, eModelos.eGesCal, mensaje)
        Assert.DoesNotContain("salanupp.tmp", mensaje)
        Assert.Equal("", New DraveZa.EscrituraGescal().EscribeGescal(datos.praBaseDatos, datos.praCodEscenario))
        Assert.Equal(0, Arrancar("gescal", datos))
        Dim archivos As AQTDataSet.MC_ArchivosSimulacionRow = datos.DameCalidadArchivosSimulacion()(0)
        Assert.StartsWith("Sin incidencias", IO.File.ReadAllText(IO.Path.Combine(EscrituraPruebas.CarpetaEscenario(datos), archivos.ArchErr)))
        Assert.Contains("simges.fis", IO.File.ReadAllText(IO.Path.Combine(EscrituraPruebas.CarpetaEscenario(datos), archivos.ArchCondParc)))
    End Sub

    <Fact>
    Public Sub OptigesEscribeYSuProgramaDejaEcoYResumen()
        Dim datos As Data = EscrituraPruebas.ProyectoConEsquema()
        Dim esc As AQTDataSet.EscenarioRow = datos.DameEscenarioActual()
        esc.SimulaOptiges = True
        esc.OTTamOpti = 2
        datos.UpdateEscenario(esc)
        ' El título de cada aportación es el archivo de su serie para OPTIGES (ventana Aportación).
        For Each cod In {22, 23}
            Ejecutar(datos, "UPDATE TAuxArchivos SET Titulo = 'apo" & cod & ".opt' WHERE CodDato = " & cod & " AND TipoDato = 202")
        Next
        Dim mensaje As String = Nothing
        Assert.DoesNotContain("Aportación", If(Validar(datos, eModelos.eOptiges, mensaje) = TipoResultadoRevision.SinErrores, "", mensaje))
        Dim anterior As String = IO.Directory.GetCurrentDirectory()
        IO.Directory.SetCurrentDirectory(EscrituraPruebas.CarpetaEscenario(datos))
        Try
            Assert.Equal("", New DraveZa.optiges().EscribeOptiges(datos.praBaseDatos, datos.praCodEscenario))
        Finally
            IO.Directory.SetCurrentDirectory(anterior)
        End Try
        Assert.True(IO.File.Exists(IO.Path.Combine(EscrituraPruebas.CarpetaEscenario(datos), "apo22.opt")))
        Assert.Equal(0, Arrancar("optiges", datos))
        Assert.Equal(IO.File.ReadAllLines(IO.Path.Combine(EscrituraPruebas.CarpetaEscenario(datos), "DATGEN.OPT")), IO.File.ReadAllLines(IO.Path.Combine(EscrituraPruebas.CarpetaEscenario(datos), "ecodatos.opt")))
        Assert.StartsWith("OPTIGES", IO.File.ReadAllText(IO.Path.Combine(EscrituraPruebas.CarpetaEscenario(datos), "resumen.opt")))
    End Sub

    <Fact>
    Public Sub OptigesValidarNombraLasAportacionesSinTituloYNoEscribeDatos()
        Dim datos As Data = EscrituraPruebas.ProyectoConEsquema()
        Dim esc As AQTDataSet.EscenarioRow = datos.DameEscenarioActual()
        esc.SimulaOptiges = True
        datos.UpdateEscenario(esc)
        Dim mensaje As String = Nothing
        Assert.NotEqual(TipoResultadoRevision.SinErrores, Validar(datos, eModelos.eOptiges, mensaje))
        Dim informe As String = IO.File.ReadAllText(IO.Path.Combine(EscrituraPruebas.CarpetaEscenario(datos), "aqt1.err"))
        Assert.Contains("Aportación 1", informe)
        Assert.Contains("Aportación 2", informe)
        Assert.Equal({"aqt1.err"}, IO.Directory.GetFiles(EscrituraPruebas.CarpetaEscenario(datos)).Select(Function(f) IO.Path.GetFileName(f)))
    End Sub

    <Fact>
    Public Sub SimriskEscribeConElCoeficienteCentralQueDejanLasRestricciones()
        Dim datos As Data = EscrituraPruebas.ProyectoConEsquema()
        ' Como DatosRestriccionesGeneralesToolStripMenuItem_Click al aceptar: sólo la fila central.
        Dim central As AQTDataSet.RK_IsopRow = datos.DameSimRiskGrupoIsoCentralRow()
        central.CoefRestr = 0.8
        Assert.True(datos.UpdateRKIsoP(CType(central.Table, AQTDataSet.RK_IsopDataTable)))
        ' La demanda sin coeficiente de restricción (-1) lo escribe como 0.
        Dim demanda As AQTDataSet.DemandaConsRow = datos.DameDemandaRow(30)
        demanda.RKCoefRestr = -1
        Assert.True(datos.UpdateDemandaRow(demanda))
        Dim resultado As String
        Using srk As New DraveZa.Simrisk
            resultado = srk.EscribeSimrisk(datos.praBaseDatos, datos.praCodEscenario)
        End Using
        Assert.DoesNotContain("UNIQUE", resultado)
        Dim lineas() As String = IO.File.ReadAllLines(IO.Path.Combine(EscrituraPruebas.CarpetaEscenario(datos), "simrisk.dat"), Text.Encoding.GetEncoding(28591))
        Assert.Contains("0.8", lineas.Select(Function(l) l.Trim))
        Assert.Equal("0", lineas(Array.FindIndex(lineas, Function(l) l.Contains("Riego Vega")) + 1).Trim)
    End Sub

    <Fact>
    Public Sub ResultadosDeSimgesALaBaseDeDatos()
        Dim datos As Data = EscrituraPruebas.ProyectoConEsquema()
        EjecutarSimges(datos)
        ' Como ExportarResultadosABDToolStripMenuItem1_Click.
        Dim control As New GestorDeDatos.ControlDatosLib
        control.RutaArchivResult(GestorDeDatos.ControlDatosLib.tipoArchivoResultado.Simges) = IO.Path.Combine(EscrituraPruebas.CarpetaEscenario(datos), "simges.info")
        control.rutaBDAQT = datos.praBaseDatos
        control.CodEscenario = datos.praCodEscenario
        control.ExportarResultsToBD(True)
        control.Close()
        Dim tabla As New DataTable
        Using adaptador As New OleDbDataAdapter("SELECT CodElemento, Nombre FROM ResultadosDemandas WHERE CodEscenario = " & datos.praCodEscenario, "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & datos.praBaseDatos)
            adaptador.Fill(tabla)
        End Using
        Assert.Equal(12, tabla.Rows.Count)
        Assert.All(tabla.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("Riego Vega", r("Nombre").ToString))
    End Sub

    ''' <summary>
    ''' Un escenario de EvalHid como lo deja el programa: la subcuenca desagua en la aportación 22, con
    ''' la columna 1 de las series de precipitación y ETP (dos años mensuales, mes y año) y las
    ''' fechas de ParametrosEvalHid.
    ''' </summary>
    Private Shared Function ProyectoEvalHid() As Data
        Dim datos As Data = EscrituraPruebas.ProyectoConEsquema()
        Dim esc As AQTDataSet.EscenarioRow = datos.DameEscenarioActual()
        esc.SimulaEvalHid = True
        esc.EHDFechaIni = New Date(1980, 10, 1)
        esc.EHDFechaFin = New Date(1982, 9, 1)
        datos.UpdateEscenario(esc)
        datos.NewEscElemRow(50, Data.TipoElemento.Subcuenca, "Cuenca alta", 0, 22, 1)
        datos.NewSubCuencaRow(50)
        Dim cuenca = datos.DameSubCuencaRow(50)
        cuenca.Superficie = 12.5
        datos.dtaEHDCuenca.Update(cuenca)
        Ejecutar(datos, "UPDATE TAuxArchivos SET Columna = 1 WHERE CodDato = 50 AND TipoDato IN (620, 621)")
        For Each nombre In {"Precipitacion.txt", "ETP.txt"}
            Dim sb As New Text.StringBuilder("<NUMEROSERIES>" & vbCrLf & "1" & vbCrLf & "<CONFIGTABLA>" & vbCrLf & "3" & vbCrLf & "<SERIES>" & vbCrLf)
            For m As Integer = 0 To 23
                sb.Append(((m + 9) Mod 12 + 1) & vbTab & (1980 + (m + 9) \ 12) & vbTab & (40 + m) & vbCrLf)
            Next
            IO.File.WriteAllText(IO.Path.Combine(EscrituraPruebas.CarpetaEscenario(datos), nombre), sb.ToString)
        Next
        Return datos
    End Function

    <Fact>
    Public Sub EvalHidEscribeEjecutaYCopiaLasSeriesAlProyecto()
        Dim datos As Data = ProyectoEvalHid()
        Assert.Equal("", New DraveZa.EscrituraEvalHid().EscribeEvalHid(datos.praBaseDatos, datos.praCodEscenario))
        Assert.Equal(0, Arrancar("evalhidc", datos))
        ' Herramientas > EvalHid > Copiar a AquaTool las series (aportaciones en la base de datos).
        Assert.True(New DraveZa.HerramientasEvalHid().ActualizaAportacionesEvalHidASimges(datos.praBaseDatos, datos.praCodEscenario, False))
        Dim serie = datos.DameSimRiskApo().Where(Function(r) r.CodElemento = 22).OrderBy(Function(r) r.Annio * 100 + r.Mes).ToList
        Assert.Equal(24, serie.Count)
        Assert.Equal(40.0, serie(0).Valor)
        Assert.Equal(63.0, serie(23).Valor)
    End Sub

    ''' <summary>
    ''' Archivo > Importar proyecto de EvalHid (Main.14) sobre el escenario abierto, con un proyecto de
    ''' EvalHid hecho para la prueba: las tablas y columnas que lee la importación, con claves
    ''' "PrimaryKey" que ésta quita y una serie de precipitación en su carpeta de datos.
    ''' </summary>
    <Fact>
    Public Sub ImportarProyectoEvalHidTraeSubcuencasYSeries()
        Dim datos As Data = Proyecto.Abrir()
        Dim ehd As String = IO.Path.Combine(IO.Path.GetDirectoryName(datos.praBaseDatos), "proyecto.ehd")
        Dim carpetaDatos As String = IO.Path.Combine(IO.Path.GetDirectoryName(datos.praBaseDatos), "Datos")
        IO.Directory.CreateDirectory(carpetaDatos)
        IO.File.Create(ehd).Close()
        IO.File.WriteAllText(IO.Path.Combine(carpetaDatos, "Precipitacion.txt"), "<NUMEROSERIES>" & vbCrLf & "1" & vbCrLf & "<CONFIGTABLA>" & vbCrLf & "3" & vbCrLf & "<SERIES>" & vbCrLf & "10" & vbTab & "1980" & vbTab & "40" & vbCrLf)
        Using cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ehd)
            cn.Open()
            For Each sql As String In {
                "CREATE TABLE TAuxEscElem (CodEscenario INTEGER NOT NULL, CodElemento INTEGER NOT NULL, CodTipoElem INTEGER, NomElem TEXT, NudoOrigen INTEGER, NudoDestino INTEGER, NumUser INTEGER, CONSTRAINT PrimaryKey PRIMARY KEY (CodEscenario, CodElemento))",
                "INSERT INTO TAuxEscElem VALUES (1, 1, 200, 'Cuenca alta', 0, 0, 1)",
                "CREATE TABLE APO_CUENCAS (CODIGO_CUENCA INTEGER NOT NULL, COD_DESAGUE_SUP INTEGER, COD_ACUIF_DESAGUE INTEGER, TIPO_MODELO_CUENCA SMALLINT, TIPO_MODELO_NIEVE SMALLINT, SUPERFICIE_CUENCA REAL, AJ_PRECIP REAL, AJ_ETP REAL, AJ_TEMP REAL, RES_PARCIALES BIT, COD_GIS TEXT, COL_PRECIP INTEGER, COL_EVAPO INTEGER, COL_TEMP INTEGER, CONSTRAINT PrimaryKey PRIMARY KEY (CODIGO_CUENCA))",
                "INSERT INTO APO_CUENCAS VALUES (1, 1, 0, 1, 0, 12.5, 1, 1, 1, 1, 'C1', 1, 1, 0)",
                "CREATE TABLE APO_PUNTOS_DESAGUE (Cod_puntos_desague INTEGER, Nombre_puntos_desague TEXT, COD_AQUATOOL INTEGER, COD_GIS TEXT)",
                "INSERT INTO APO_PUNTOS_DESAGUE VALUES (1, 'Desagüe', 0, 'D1')",
                "CREATE TABLE APO_ACUIFEROS (Cod_acuifero INTEGER, Nombre_acuifero TEXT, COD_AQUATOOL INTEGER, COD_GIS TEXT)",
                "CREATE TABLE APO_VAR_ESTADO (CODIGO_CUENCA INTEGER NOT NULL, CODIGO_VARIABLE_ESTADO INTEGER NOT NULL, VALOR_VARIABLE_ESTADO REAL, TIPO_MODELO SMALLINT, CONSTRAINT PrimaryKey PRIMARY KEY (CODIGO_CUENCA, CODIGO_VARIABLE_ESTADO))",
                "CREATE TABLE APO_PARAMETROS (CODIGO_CUENCA INTEGER NOT NULL, CODIGO_PARAMETRO INTEGER NOT NULL, VALOR_PARAMETRO REAL, TIPO_MODELO SMALLINT, CONSTRAINT PrimaryKey PRIMARY KEY (CODIGO_CUENCA, CODIGO_PARAMETRO))",
                "INSERT INTO APO_PARAMETROS VALUES (1, 101, 0.3, 0)",
                "CREATE TABLE APO_ARCHIVOS_SIMULACION (CodArchivo INTEGER, RUTA TEXT)",
                "INSERT INTO APO_ARCHIVOS_SIMULACION VALUES (0, '" & carpetaDatos & "'), (3, 'Precipitacion.txt'), (4, 'Temperatura.txt'), (5, 'ETP.txt')",
                "CREATE TABLE APO_FECHA (FECHA_INI INTEGER, FECHA_FIN INTEGER, FORMATO_FECHA INTEGER, ACUMULACION INTEGER)",
                "INSERT INTO APO_FECHA VALUES (0, 365, 2, 1)",
                "CREATE TABLE GISCapas (CodID TEXT, CodTipo INTEGER, CodNom TEXT, CampoID TEXT, CodTipoMasa INTEGER, CampoEtiqueta TEXT)"}
                Using cmd As New OleDbCommand(sql, cn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        Assert.True(New DraveZa.HerramientasEvalHid().ImportaEvalHid13(ehd, datos.praBaseDatos, datos.praCodEscenario))
        Assert.Equal(Data.TipoElemento.Subcuenca, datos.DameTipoElemento(1))
        Assert.Equal(12.5, datos.DameSubCuencaRow(1).Superficie)
        Assert.Equal(1, datos.DameSubCuencaArchivos(1).Single(Function(r) r.TipoDato = 620).Columna)
        Assert.True(IO.File.Exists(IO.Path.Combine(EscrituraPruebas.CarpetaEscenario(datos), "Precipitacion.txt")))
    End Sub

End Class
