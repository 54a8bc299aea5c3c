Imports Xunit
Imports AQTData

''' <summary>
''' El programa exTopo (006): exporta el esquema de un escenario a SVG cuando se le da la línea de
''' órdenes XML (ArchivoProy, Escenario, Oculto) con que se lanza.
''' </summary>
Public Class ExTopoPruebas

    ''' <summary>
    ''' Proyecto con un nudo, un embalse, una demanda, una conducción del embalse al nudo y una
    ''' aportación al embalse, cada uno con su posición en GIS_Elementos (y sus vértices en
    ''' GIS_Puntos los que son líneas), y la carpeta del escenario hecha.
    ''' </summary>
    Private Shared Function ProyectoDibujado() As Data
        Dim datos As Data = Proyecto.Abrir()
        datos.NewEscElemRow(1, Data.TipoElemento.Nudo, "Nudo Norte", 0, 0, 1)
        datos.NewEscElemRow(2, Data.TipoElemento.Embalse, "Embalse Alto", 0, 0, 2)
        datos.NewEmbalseRow(2)
        datos.NewEscElemRow(3, Data.TipoElemento.Demanda, "Riego Vega", 0, 0, 3)
        datos.NewDemandaRow(3)
        datos.NewEscElemRow(4, Data.TipoElemento.Conduccion1, "Canal Bajo", 2, 1, 4)
        datos.NewConduccionRow(4)
        datos.NewEscElemRow(5, Data.TipoElemento.Aportacion, "Río Claro", 0, 2, 5)
        datos.NewAportacionRow(5)
        datos.NewGis_ElementosRow(1, 100, -100, 2, 2, -1, 0, 1, 1, True, -1, False, -1, -1, False)
        datos.NewGis_ElementosRow(2, 50, -50, 2, 2, -1, 0, 1, 1, True, -1, False, -1, -1, False)
        datos.NewGis_ElementosRow(3, 150, -60, 2, 2, -1, 0, 1, 1, True, -1, False, -1, -1, False)
        datos.NewGis_ElementosRow(4, 75, -75, 2, 2, -1, 0, 1, 1, True, -1, False, -1, -1, False)
        datos.NewGis_PuntosRow(4, 50, -50, 0, 1)
        datos.NewGis_PuntosRow(4, 100, -100, 1, 1)
        datos.NewGis_ElementosRow(5, 20, -20, 2, 2, -1, 0, 1, 1, True, -1, False, -1, -1, False)
        datos.NewGis_PuntosRow(5, 20, -20, 0, 1)
        datos.NewGis_PuntosRow(5, 50, -50, 1, 1)
        IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetDirectoryName(datos.praBaseDatos), "escenario001"))
        Return datos
    End Function

    ''' <summary>
    ''' Lanza exTopo como lo lanza la ventana principal, espera a que acabe y devuelve lo que ha
    ''' escrito en la salida de errores.
    ''' </summary>
    Friend Shared Function LanzaExTopo(ByVal argumentos As String) As String
        Dim exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "exTopo.exe")
        Using proceso As Process = Process.Start(New ProcessStartInfo(exe, argumentos) With {.UseShellExecute = False, .RedirectStandardError = True})
            Dim errores As Threading.Tasks.Task(Of String) = proceso.StandardError.ReadToEndAsync()
            If Not proceso.WaitForExit(120000) Then
                proceso.Kill()
                Throw New TimeoutException("exTopo no ha terminado")
            End If
            Return "salida " & proceso.ExitCode & ": " & errores.Result
        End Using
    End Function

    <Fact>
    Public Sub ExportaElEsquemaDelEscenarioASvg()
        Dim datos As Data = ProyectoDibujado()

        Dim salida As String = LanzaExTopo("<Comandos><ArchivoProy>" & datos.praBaseDatos & "</ArchivoProy><Escenario>" & datos.praCodEscenario &
                    "</Escenario><Oculto>True</Oculto></Comandos>")

        Dim svg As String = IO.Path.Combine(IO.Path.GetDirectoryName(datos.praBaseDatos), "escenario001", "Esquema.svg")
        Assert.True(IO.File.Exists(svg), "no se ha escrito " & svg & " (" & salida & ")")
        Dim doc As XDocument = XDocument.Load(svg)
        Dim ns As XNamespace = "http://www.w3.org/2000/svg"
        Dim ids = doc.Descendants(ns + "g").Select(Function(g) CStr(g.Attribute("id"))).ToList()
        For Each id As String In {"Nudos", "Embalses", "Demandas", "Conducciones1", "Aportaciones", "Nudo1", "Embalse2", "Demanda3", "Conduccion1_4", "Aportacion_5", "Leyenda", "Logo"}
            Assert.Contains(id, ids)
        Next
        Dim textos = doc.Descendants(ns + "tspan").Select(Function(t) t.Value).ToList()
        For Each nombre As String In {"Nudo Norte", "Embalse Alto", "Riego Vega", "Canal Bajo", "Río Claro"}
            Assert.Contains(nombre, textos)
        Next
        ' La conducción va del embalse (50, 50) al nudo (100, 100): Y cambia de signo en el SVG.
        Dim trazado As String = doc.Descendants(ns + "path").First(Function(p) CStr(p.Attribute("id")) = "path_4").Attribute("d").Value
        Assert.Contains("50, 50", trazado)
        Assert.Contains("100, 100", trazado)
    End Sub

    ''' <summary>
    ''' Un archivo de topología (.tpa) escrito en ANSI, como los del editor del esquema, abierto con la
    ''' ventana de exTopo (se lanza con su ruta) y exportado con su botón: los nombres con acentos llegan
    ''' enteros al SVG, que se guarda junto al .tpa.
    ''' </summary>
    <Fact>
    Public Sub ExportaUnArchivoDeTopologiaAnsiConSusNombres()
        Dim carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "aqt-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(carpeta)
        Dim tpa As String = IO.Path.Combine(carpeta, "esquema.tpa")
        Dim comunes As String = "<Tamanyo>1</Tamanyo><ColorIcono>-1</ColorIcono><ColorLinea>-1</ColorLinea><VerNombre>1</VerNombre><NombrePosX>2</NombrePosX><NombrePosY>2</NombrePosY><NombreTamanyo>1</NombreTamanyo><ConecSec1>0</ConecSec1>"
        IO.File.WriteAllText(tpa, "<Esquema><Elementos>" &
            "<Nudo><Elemento><posX>100</posX><posY>-100</posY><Nombre>Nudo Ñora</Nombre><NumUser>1</NumUser><gfCodSig>1</gfCodSig>" & comunes & "</Elemento></Nudo>" &
            "<Conduccion1><Elemento><posX>75</posX><posY>-75</posY><Nombre>Río Tpa</Nombre><NumUser>2</NumUser><gfCodSig>2</gfCodSig>" & comunes &
            "<Linea><Punto><X>50</X><Y>-50</Y></Punto><Punto><X>100</X><Y>-100</Y></Punto></Linea></Elemento></Conduccion1>" &
            "</Elementos></Esquema>", Text.Encoding.GetEncoding(1252))
        Dim cultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim ventana As New exTopo.Main
        Try
            GetType(exTopo.Main).GetField("_commands", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(ventana, tpa)
            ventana.Show()
            Dim resultado As Control = ventana.Controls.Find("LB_Results", True)(0)
            CType(ventana.Controls.Find("BT_Exportar", True)(0), Button).PerformClick()
            Dim limite As Date = Now.AddSeconds(60)
            While resultado.Text <> "Proceso finalizado correctamente." AndAlso Now < limite
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
            Assert.Equal("Proceso finalizado correctamente.", resultado.Text)
        Finally
            ventana.Dispose()
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try

        Dim doc As XDocument = XDocument.Load(IO.Path.Combine(carpeta, "Esquema.svg"))
        Dim textos = doc.Descendants(XNamespace.Get("http://www.w3.org/2000/svg") + "tspan").Select(Function(t) t.Value).ToList()
        Assert.Contains("Nudo Ñora", textos)
        Assert.Contains("Río Tpa", textos)
    End Sub

    ''' <summary>
    ''' El símbolo de un retorno se pinta con el color que tiene guardado (entero con el rojo en el
    ''' byte bajo): 65280 es el verde, rgb(0,255,0), como su flecha.
    ''' </summary>
    <Fact>
    Public Sub ElSimboloDelRetornoLlevaSuColor()
        Dim datos As Data = ProyectoDibujado()
        datos.NewEscElemRow(6, Data.TipoElemento.Retorno, "Retorno Vega", 3, 1, 1)
        datos.NewRetornoRow(6, "Retorno Vega", 1)
        datos.NewGis_ElementosRow(6, 125, -80, 2, 2, 65280, 0, 1, 1, True, -1, False, -1, -1, False)

        Dim salida As String = LanzaExTopo("<Comandos><ArchivoProy>" & datos.praBaseDatos & "</ArchivoProy><Escenario>" & datos.praCodEscenario &
                    "</Escenario><Oculto>True</Oculto></Comandos>")

        Dim svg As String = IO.Path.Combine(IO.Path.GetDirectoryName(datos.praBaseDatos), "escenario001", "Esquema.svg")
        Assert.True(IO.File.Exists(svg), "no se ha escrito " & svg & " (" & salida & ")")
        Dim ns As XNamespace = "http://www.w3.org/2000/svg"
        Dim retorno As XElement = XDocument.Load(svg).Descendants(ns + "g").First(Function(g) CStr(g.Attribute("id")) = "Retorno6")
        Dim estilos = retorno.Elements(ns + "path").ToDictionary(Function(p) CStr(p.Attribute("id")), Function(p) CStr(p.Attribute("style")))
        Assert.StartsWith("fill:none;stroke:rgb(0,255,0);", estilos("path4018"))
        Assert.StartsWith("fill:rgb(0,255,0);", estilos("path4528"))
    End Sub

    ''' <summary>
    ''' Un esquema sin vértices (sólo nudos) lejos del origen, como con coordenadas UTM: el dibujo se
    ''' desplaza hasta sus elementos (15 de margen a la izquierda, 35 arriba).
    ''' </summary>
    <Fact>
    Public Sub SinVerticesElDibujoSeDesplazaASusElementos()
        Dim datos As Data = Proyecto.Abrir()
        datos.NewEscElemRow(1, Data.TipoElemento.Nudo, "Nudo Norte", 0, 0, 1)
        datos.NewEscElemRow(2, Data.TipoElemento.Nudo, "Nudo Sur", 0, 0, 2)
        datos.NewGis_ElementosRow(1, 725100, 4370200, 2, 2, -1, 0, 1, 1, True, -1, False, -1, -1, False)
        datos.NewGis_ElementosRow(2, 725000, 4370000, 2, 2, -1, 0, 1, 1, True, -1, False, -1, -1, False)

        Dim salida As String = LanzaExTopo("<Comandos><ArchivoProy>" & datos.praBaseDatos & "</ArchivoProy><Escenario>" & datos.praCodEscenario &
                    "</Escenario><Oculto>True</Oculto></Comandos>")

        Dim svg As String = IO.Path.Combine(IO.Path.GetDirectoryName(datos.praBaseDatos), "escenario001", "Esquema.svg")
        Assert.True(IO.File.Exists(svg), "no se ha escrito " & svg & " (" & salida & ")")
        Dim doc As XDocument = XDocument.Load(svg)
        Assert.Equal("0 0 250 250", CStr(doc.Root.Attribute("viewBox")))
        Dim esquema As XElement = doc.Descendants(XNamespace.Get("http://www.w3.org/2000/svg") + "g").First(Function(g) CStr(g.Attribute("id")) = "Esquema")
        Assert.Equal("translate(-724985,4370235)", CStr(esquema.Attribute("transform")))
    End Sub

End Class
