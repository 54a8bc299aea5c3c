Imports System.Reflection
Imports Xunit
Imports AQTData
Imports AquaTool.Elementos
Imports NetTopologySuite.Features
Imports NetTopologySuite.IO.Esri
Imports Nts = NetTopologySuite.Geometries

' Windows Forms de Mono no admite ventanas y temporizadores de varios hilos a la vez (su lista de
' temporizadores de X11 no está protegida): las clases de pruebas, que abren ventanas, corren una
' tras otra.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Los visores del esquema: el visor SIG (008) y el visor SVG (014), dentro de una ventana, con la
''' ventana principal que leen (AqtData, Modelo, RelSecundarias). La página del visor SVG no se
''' carga aquí (no hay motor de navegador): se llama a BoundIESVG como lo haría la página.
''' </summary>
Public Class VisoresPruebas
    Implements IDisposable

    Public Class VentanaPrincipal
        Public Property AqtData As Data
        Public Property Modelo As Modelo
        Public Property RelacionesCalculadas As Integer
        Public Sub RelSecundarias(ByVal CodElemento As Integer)
            RelacionesCalculadas += 1
        End Sub
    End Class

    Private ReadOnly _culturaUI As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
    Private ReadOnly _ventana As New Form With {.Width = 900, .Height = 600}
    Private ReadOnly _datos As Data
    Private ReadOnly _principal As VentanaPrincipal

    Public Sub New()
        ' Como MyApplication.OnInitialize: la cultura de la interfaz es una instancia propia, que el
        ' visor SIG modifica al crear su proceso en segundo plano.
        Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("es")
        _datos = Proyecto.Abrir()
        _datos.praPathEscenario = _datos.DameEscenarioActual.PathEscenario
        IO.Directory.CreateDirectory(IO.Path.Combine(Carpeta, _datos.praPathEscenario))
        ' Nudos 1 y 2, aportación 3 al nudo 1 y conducción 4 del nudo 1 al 2 con dos vértices.
        _datos.NewEscElemRow(1, Data.TipoElemento.Nudo, "Nudo 1", 0, 0, 1)
        _datos.NewEscElemRow(2, Data.TipoElemento.Nudo, "Nudo 2", 0, 0, 2)
        _datos.NewEscElemRow(3, Data.TipoElemento.Aportacion, "Aportación 3", 0, 1, 3)
        _datos.NewAportacionRow(3)
        _datos.NewEscElemRow(4, Data.TipoElemento.Conduccion1, "Conducción 4", 1, 2, 4)
        _datos.NewConduccionRow(4)
        _datos.NewConduccionCaudalMaximo(4)
        _datos.NewConduccionCaudalMinimo(4)
        _datos.NewConduccionCosteTramo(4)
        For Each e In {(1, 0.0, 0.0), (2, 200.0, 0.0), (3, -100.0, 50.0), (4, 100.0, 0.0)}
            _datos.NewGis_ElementosRow(e.Item1, e.Item2, e.Item3, 5, 4, -1, 0, 1, 1, True, -1, False, -1, -1, False)
        Next
        _datos.NewGis_PuntosRow(4, 100, -20, 0, 1)
        _datos.NewGis_PuntosRow(4, 190, 0, 1, 1)
        Dim modelo As New Modelo(_datos)
        modelo.CargaListaElementos(-1)
        _principal = New VentanaPrincipal With {.AqtData = _datos, .Modelo = modelo}
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _ventana.Dispose()
        Threading.Thread.CurrentThread.CurrentUICulture = _culturaUI
    End Sub

    Private ReadOnly Property Carpeta As String
        Get
            Return IO.Path.GetDirectoryName(_datos.praBaseDatos)
        End Get
    End Property

#Region " Visor SIG "

    ''' <summary>
    ''' Shapefile de tres subcuencas (ID 101 a 103, NOMBRE, AREA), fuera de la carpeta del escenario,
    ''' registrada como capa de subcuencas (función 4) del grupo "Cuencas", como la deja el diálogo Capa.
    ''' </summary>
    Private Function RegistrarSubcuencas() As Integer
        Dim carpetaCapas As String = IO.Path.Combine(Carpeta, "capas")
        IO.Directory.CreateDirectory(carpetaCapas)
        Dim shp As String = IO.Path.Combine(carpetaCapas, "subcuencas.shp")
        Dim fabrica As New Nts.GeometryFactory
        Dim entidades As New List(Of IFeature)
        For Each s In {(101, "Cuenca alta", 12.5, -250.0), (102, "Cuenca media", 8.0, -150.0), (103, "Cuenca baja", 20.25, 250.0)}
            Dim x0 As Double = s.Item4
            Dim anillo = {New Nts.Coordinate(x0, 0), New Nts.Coordinate(x0 + 100, 0), New Nts.Coordinate(x0 + 100, 200), New Nts.Coordinate(x0, 200), New Nts.Coordinate(x0, 0)}
            Dim atributos As New AttributesTable From {{"ID", s.Item1}, {"NOMBRE", s.Item2}, {"AREA", s.Item3}}
            entidades.Add(New Feature(fabrica.CreatePolygon(anillo), atributos))
        Next
        Shapefile.WriteAllFeatures(entidades, shp)

        Dim capas As AQTDataSet.GisCapasDataTable = _datos.DameGisCapas
        Dim fila As AQTDataSet.GisCapasRow = capas.NewGisCapasRow
        fila.CodEscenario = _datos.praCodEscenario
        fila.Shapefile = shp
        fila.Capa = "Subcuencas SIG"
        fila.Grupo = "Cuencas"
        fila.Orden = 1
        fila.CodTipoMasa = 4
        fila.CampoID = "ID"
        fila.CampoEtiqueta = "NOMBRE"
        fila.CodArea = "AREA"
        capas.AddGisCapasRow(fila)
        _datos.UpdateGisCapas(capas)
        Return _datos.DameGisCapas(0).Id
    End Function

    Private Function AbrirVisorSig() As VisorDotspatial.VisorDot
        Dim visor As New VisorDotspatial.VisorDot With {.Dock = DockStyle.Fill}
        _ventana.Controls.Add(visor)
        _ventana.Show()
        Application.DoEvents()
        visor.Main = _principal
        visor.ListaElementos = _principal.Modelo.ElementosDelModelo
        Return visor
    End Function

    Private Shared Function Mapa(ByVal visor As VisorDotspatial.VisorDot) As DotSpatial.Controls.Map
        Return CType(visor.Controls.Find("Map1", True)(0), DotSpatial.Controls.Map)
    End Function

    Private Shared Function Boton(ByVal visor As VisorDotspatial.VisorDot, ByVal nombre As String) As ToolStripButton
        Return CType(CType(visor.Controls.Find("ToolStrip1", True)(0), ToolStrip).Items(nombre), ToolStripButton)
    End Function

    ''' <summary>El píxel del mapa donde se ve el punto (x, y).</summary>
    Private Shared Function Pixel(ByVal mapa As DotSpatial.Controls.Map, ByVal x As Double, ByVal y As Double) As Point
        Dim o = mapa.PixelToProj(New Point(0, 0))
        Dim u = mapa.PixelToProj(New Point(100, 100))
        Return New Point(CInt((x - o.X) * 100 / (u.X - o.X)), CInt((y - o.Y) * 100 / (u.Y - o.Y)))
    End Function

    ''' <summary>Lo que hace el ratón sobre el mapa (los manejadores del visor lo atienden).</summary>
    Private Shared Sub Raton(ByVal mapa As DotSpatial.Controls.Map, ByVal evento As String, ByVal p As Point, ByVal clics As Integer)
        Dim metodo As MethodInfo = GetType(Control).GetMethod(evento, BindingFlags.Instance Or BindingFlags.NonPublic)
        metodo.Invoke(mapa, {New MouseEventArgs(MouseButtons.Left, clics, p.X, p.Y, 0)})
    End Sub

    <Fact>
    Public Sub VisorSigMuestraLasCapasDelEscenarioEnSusGrupos()
        RegistrarSubcuencas()
        Dim visor = AbrirVisorSig()

        Dim grupo = Assert.Single(Mapa(visor).GetAllGroups())
        Assert.Equal("Cuencas", grupo.LegendText)
        Dim capa = Assert.IsAssignableFrom(Of DotSpatial.Symbology.FeatureLayer)(Assert.Single(grupo.Layers))
        Assert.Equal("Subcuencas SIG", capa.LegendText)
        Assert.Equal(3, capa.DataSet.DataTable.Rows.Count)
    End Sub

    <Fact>
    Public Sub VisorSigEditaConDobleClicElElementoVinculadoALaEntidad()
        Dim idCapa = RegistrarSubcuencas()
        Dim vinculos = _datos.DameGis2SimGes(idCapa)
        vinculos.AddGisToSimGesRow(_datos.praCodEscenario, "102", idCapa, 3, Nothing, Nothing, "Cuenca media")
        _datos.UpdateGis2SimGes(vinculos)
        Dim visor = AbrirVisorSig()
        Dim editados As New List(Of Integer)
        AddHandler visor.EditarElemento, Sub(cod, texto, ventana) editados.Add(cod)

        ' Fuera de las entidades no se edita nada; dentro de la subcuenca 102, su elemento.
        Raton(Mapa(visor), "OnMouseDoubleClick", Pixel(Mapa(visor), 0, 100), 2)
        Raton(Mapa(visor), "OnMouseDoubleClick", Pixel(Mapa(visor), -100, 100), 2)

        Assert.Equal({3}, editados)
    End Sub

    <Fact>
    Public Sub VisorSigCreaUnaSubcuencaPorEntidadSeleccionada()
        Dim idCapa = RegistrarSubcuencas()
        Dim visor = AbrirVisorSig()
        Dim mapa1 = Mapa(visor)
        ' Herramienta de selección: un rectángulo sobre todo el mapa.
        Boton(visor, "TSB_Select").PerformClick()
        Raton(mapa1, "OnMouseDown", New Point(1, 1), 1)
        Raton(mapa1, "OnMouseUp", New Point(mapa1.Width - 2, mapa1.Height - 2), 1)

        ' Lo que hace TS_Agregar tras elegir la aportación 3 en AgregarSubcuencas.
        Dim trabajo = CType(GetType(VisorDotspatial.VisorDot).GetProperty("_backgroundWorkerSubcuencas", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(visor), ComponentModel.BackgroundWorker)
        Dim terminado As Boolean = False
        AddHandler trabajo.RunWorkerCompleted, Sub() terminado = True
        trabajo.RunWorkerAsync(3)
        Dim limite As Date = Now.AddSeconds(30)
        While Not terminado AndAlso Now < limite
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(terminado)

        Dim subcuencas = (From e In _datos.DameListaElementos Where e.CodTipoElem = 25 Order By e.CodElemento).ToList
        Assert.Equal({"Cuenca alta", "Cuenca media", "Cuenca baja"}, subcuencas.Select(Function(e) e.NomElem))
        Assert.All(subcuencas, Sub(e) Assert.Equal(3, e.NudoDestino))
        Assert.Equal({12.5F, 8.0F, 20.25F}, subcuencas.Select(Function(e) _datos.DameSubCuencaRow(e.CodElemento).Superficie))
        Assert.Equal({"101", "102", "103"}, _datos.DameGis2SimGes(idCapa).OrderBy(Function(g) g.CodElem).Select(Function(g) g.IdGis))
        ' En la rejilla de cinco columnas, desde la casilla siguiente a la del nudo 1 (columna 2,
        ' fila 1), 15 unidades por casilla desde la aportación (-100, 50).
        Dim posiciones = subcuencas.Select(Function(e) _datos.DameGis_Elemento(e.CodElemento)(0)).Select(Function(g) (g.X, g.Y))
        Assert.Equal({(-70.0, 65.0), (-55.0, 65.0), (-40.0, 65.0)}, posiciones)
        Assert.Equal(7, _principal.Modelo.ElementosDelModelo.Count)
    End Sub

    <Fact>
    Public Sub VisorSigEscribeLasCapasDeLaTopologia()
        Dim visor = AbrirVisorSig()

        Boton(visor, "TSB_CrearTopo").PerformClick()

        Dim carpetaTopo As String = IO.Path.Combine(Carpeta, _datos.praPathEscenario, "TopologiaGis")
        Dim nudos = Shapefile.ReadAllFeatures(IO.Path.Combine(carpetaTopo, "aqtNudos.shp"))
        Assert.Equal({"Nudo 1", "Nudo 2"}, nudos.Select(Function(f) CStr(f.Attributes("NomElem"))))
        ' La conducción va del nudo de origen al de destino por sus vértices.
        Dim conduccion = Assert.Single(Shapefile.ReadAllFeatures(IO.Path.Combine(carpetaTopo, "aqtConducciones.shp")))
        Assert.Equal({(0.0, 0.0), (100.0, -20.0), (190.0, 0.0), (200.0, 0.0)}, conduccion.Geometry.Coordinates.Select(Function(c) (c.X, c.Y)))
        ' La aportación, sin nudo de origen, traza su línea desde su propio punto.
        Dim aportacion = Assert.Single(Shapefile.ReadAllFeatures(IO.Path.Combine(carpetaTopo, "aqtAportaciones_linAux.shp")))
        Assert.Equal({(-100.0, 50.0), (0.0, 0.0)}, aportacion.Geometry.Coordinates.Select(Function(c) (c.X, c.Y)))
        ' Una capa por cada una de las 22, también las de las conducciones de tipo 53 y 54.
        Assert.Equal(22, IO.Directory.GetFiles(carpetaTopo, "*.shp").Length)
    End Sub

#End Region

#Region " Visor SVG "

    Private Function AbrirVisorSvg() As VisorSVG.VisorSVG
        Dim visor As New VisorSVG.VisorSVG With {.Dock = DockStyle.Fill}
        _ventana.Controls.Add(visor)
        _ventana.Show()
        Application.DoEvents()
        visor.Main = _principal
        visor.ListaElementos = _principal.Modelo.ElementosDelModelo
        Return visor
    End Function

    <Fact>
    Public Sub VisorSvgDaALaPaginaLosElementosConPosicion()
        _datos.BorrarGIS_ElementosByCodElem(3)
        Dim visor = AbrirVisorSvg()

        Assert.Equal({1, 2, 4}, visor.Bound.elementos.Select(Function(m) m.CodElemento).OrderBy(Function(c) c))
        ' Los vértices van a la página con la Y cambiada de signo.
        Assert.Equal("100, 20 190, 0", visor.Bound.elementos.Single(Function(m) m.CodElemento = 4).M1)
    End Sub

    <Fact>
    Public Sub VisorSvgDaALaPaginaLosElementosSinLaConduccionSinPosicion()
        ' La conducción 4 conserva sus vértices en GIS_Puntos, pero no su posición.
        _datos.BorrarGIS_ElementosByCodElem(4)
        Dim visor = AbrirVisorSvg()

        Assert.Equal({1, 2, 3}, visor.Bound.elementos.Select(Function(m) m.CodElemento).OrderBy(Function(c) c))
    End Sub

    <Fact>
    Public Sub VisorSvgGuardaLaPosicionDelElementoQueAnadeLaPagina()
        Dim visor = AbrirVisorSvg()
        Dim nuevos As New List(Of String)
        AddHandler visor.NuevoElemento, Sub(s, tipo, cod, nombre, o, d, n) nuevos.Add(tipo.ToString & " " & cod & " " & nombre)

        Dim respuesta As String = visor.Bound.OnAddElemento(Data.TipoElemento.Pozo, "{""X"":50.5,""Y"":-80,""NudoOrigen"":0,""NudoDestino"":0}")

        Assert.Equal({"Pozo 5 Pozo nº 1"}, nuevos)
        Assert.Contains("""codElemento"":5", respuesta)
        Dim gis = _datos.DameGis_Elemento(5)(0)
        Assert.Equal((50.5, -80.0), (gis.X, gis.Y))
        Assert.Equal(1, _principal.RelacionesCalculadas)
    End Sub

    <Fact>
    Public Sub VisorSvgAcortaElTramoQueLlegaAlNudoMovido()
        Dim visor = AbrirVisorSvg()
        Dim modificados As New List(Of Integer)
        AddHandler visor.ElementoModificado, Sub(s, cod) modificados.Add(cod)

        visor.Bound.onElementoMovido(2, "{""X"":200,""Y"":100}")

        ' El último vértice de la conducción queda a 5 unidades del nudo, en la dirección del
        ' vértice anterior (100, -20).
        Dim ultimo = _datos.DameGis_PuntosElemento(4).Last
        Assert.Equal(196.8, ultimo.X, 1)
        Assert.Equal(96.16, ultimo.Y, 2)
        Dim nudo = _datos.DameGis_Elemento(2)(0)
        Assert.Equal((200.0, 100.0), (nudo.X, nudo.Y))
        Assert.Equal({4, 2}, modificados)
    End Sub

#End Region

End Class
