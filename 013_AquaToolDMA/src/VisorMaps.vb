' Hosts a web map page (visorMaps.html) in a WebBrowser and exposes a BoundIE object to its
' script, converting between the element dictionary plus the GIS rows in the data layer and the
' Marker objects the page draws. Loading runs from the ListaElementos setter through AbrirArchivo:
' it makes sure a GIS coordinate row exists, joins elements with their GIS positions, attaches
' polyline vertices and hands an array indexed by element code to Bound. In the other direction,
' events raised from the page (new, moved, edited, deleted, reprojected) rewrite GIS element and
' point rows and are re-raised as IVisor events to the host. Main must be set before
' ListaElementos, because AbrirArchivo reads AqtData, which the Main setter fills in.
Imports AquaTool.Interfaces
Imports AQTData
Imports Newtonsoft.Json

Public Class VisorMaps
    Implements IVisor

    ''' <summary>
    ''' Bound is passed this control and becomes the page's scripting object, and the events it
    ''' raises are the only path from the page back into this class.
    ''' </summary>
    Public Bound As New BoundIE(Me)
    ''' <summary>
    ''' Replaced wholesale on each load; after ActualizarElementoModificado it holds only the
    ''' markers of that one element.
    ''' </summary>
    Public Markers As IEnumerable(Of Marker)

    ''' <summary>
    ''' First row of the GIS coordinate table, holding the offsets SumaX/SumaY and multipliers
    ''' multX/multY; set by AbrirArchivo or by Bound_Reproyectar when still Nothing.
    ''' </summary>
    Public GisCoor As AQTData.AQTDataSet.GISCoordenadasRow

    ''' <summary>
    ''' Set to True by the DocumentCompleted handler.
    ''' </summary>
    Dim EstaGooGleCargado As Boolean = False

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        AddHandler WebBrowser1.DocumentCompleted, Sub()
                                                      EstaGooGleCargado = True
                                                  End Sub

        AddHandler WebBrowser1.Navigated, Sub()
                                          End Sub

        ' The page file is expected beside the executable, in the application directory.
        WebBrowser1.Navigate(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "visorMaps.html"))

        ' The page script reaches Bound through window.external.
        WebBrowser1.ObjectForScripting = Bound

        AddHandler Bound.NuevoElemento, AddressOf Bound_NuevoElemento

        ' Selection is forwarded with an empty string and 0 for the remaining event arguments.
        AddHandler Bound.ElementoSeleccionado, Sub(CodElemento As Integer)
                                                   RaiseEvent ElementoSeleccionado(Me, CodElemento, "", 0)
                                               End Sub

        AddHandler Bound.EditarElemento, Sub(CodElemento As Integer)
                                             RaiseEvent EditarElemento(CodElemento, "", 1)
                                         End Sub

        ' Resultado is ByRef, so the page learns whether the deletion went ahead.
        AddHandler Bound.EliminarElemento, Sub(CodElemento As Integer, TipoElemento As Data.TipoElemento, ByRef Resultado As Boolean)
                                               Resultado = EliminarElemento(CodElemento, TipoElemento)
                                           End Sub

        ' On success, reassigning the same dictionary reruns AbrirArchivo through the setter; the
        ' map is then cleared and loaded once more, so the final state is a fresh load using the
        ' updated LatLng.infoGis.
        AddHandler Bound.Reproyectar, Sub(ByRef Resultado As Boolean)
                                          Resultado = Bound_Reproyectar()
                                          If Resultado Then
                                              ListaElementos = _ListaElementos
                                              Bound.LimpiaElementos()
                                              AbrirArchivo("")
                                          End If
                                      End Sub

        AddHandler Bound.ConexionMovida, AddressOf ConexionModificada

        AddHandler Bound.ElementoMovido, AddressOf ElemMovido

    End Sub

    Public Event AdjuntarArchivo As IVisor.AdjuntarArchivoEventHandler Implements IVisor.AdjuntarArchivo
    Public Event AdjuntarVer As IVisor.AdjuntarVerEventHandler Implements IVisor.AdjuntarVer
    Public Event EditarElemento As IVisor.EditarElementoEventHandler Implements IVisor.EditarElemento
    Public Event ElementoSeleccionado As IVisor.ElementoSeleccionadoEventHandler Implements IVisor.ElementoSeleccionado
    Public Event NuevoElemento As IVisor.NuevoElementoEventHandler Implements IVisor.NuevoElemento
    Public Event PeticionBorrado As IVisor.PeticionBorradoEventHandler Implements IVisor.PeticionBorrado
    Public Event Progreso As IVisor.ProgresoEventHandler Implements IVisor.Progreso
    Public Event ElementoModificado As IVisor.ElementoModificadoEventHandler Implements IVisor.ElementoModificado

    Public Property Esquema As Object Implements IEditorSinc.Esquema

    Dim _ListaElementos As Diccionario(Of Integer, IElemento)

    ''' <summary>
    ''' The setter always reloads the map, and other methods reassign the same dictionary to force a
    ''' full refresh.
    ''' </summary>
    Public Property ListaElementos As Diccionario(Of Integer, IElemento) Implements IEditorSinc.ListaElementos
        Set(value As Diccionario(Of Integer, IElemento))

            _ListaElementos = value

            AbrirArchivo("")

        End Set
        Get
            Return _ListaElementos
        End Get
    End Property


    Public Property AqtData As Data

    Dim _Main As Object

    ''' <summary>
    ''' Main is late-bound; setting it copies its aqtdata member into AqtData, which all GIS reads
    ''' and writes here use.
    ''' </summary>
    Public Property Main As Object Implements IEditorSinc.Main
        Set(value As Object)

            _Main = value

            AqtData = _Main.aqtdata

        End Set
        Get
            Return _Main
        End Get
    End Property

    Public Property NombreElemento As String Implements IEditorSinc.NombreElemento

    ''' <summary>
    ''' NombreArchivo is ignored; markers are built from _ListaElementos and the GIS tables, and
    ''' nothing is drawn when the dictionary is empty.
    ''' </summary>
    Public Sub AbrirArchivo(ByVal NombreArchivo As String) Implements IEditorSinc.AbrirArchivo


        If _ListaElementos.Count > 0 Then

            If Not Bound Is Nothing Then

                ' Any error while reading or seeding the coordinate row is swallowed, leaving
                ' GisCoor and LatLng.infoGis as they were.
                Try

                    Dim InfoGis = _AqtData.DameGisCoordenadas

                    If InfoGis Is Nothing OrElse InfoGis.Rows.Count = 0 Then

                        ' With no coordinate row stored, one is created from LatLng.GetInfoGis and
                        ' the table is read again.
                        Dim InfoMaps = LatLng.GetInfoGis

                        _AqtData.NewGis_CoordenadasRow(CSng(InfoMaps.despX), CSng(InfoMaps.despY), CSng(InfoMaps.porX), CSng(InfoMaps.porY))

                        InfoGis = _AqtData.DameGisCoordenadas

                    End If

                    If Not InfoGis Is Nothing AndAlso InfoGis.Rows.Count > 0 Then

                        GisCoor = InfoGis.Rows(0)

                        ' Publishes the stored offsets and multipliers as an st_infoGis JSON
                        ' string on the shared LatLng.infoGis.
                        LatLng.infoGis = JsonConvert.SerializeObject(New st_infoGis With {.despX = GisCoor.SumaX, .despY = GisCoor.SumaY, .porX = GisCoor.multX, .porY = GisCoor.multY})

                    End If

                Catch ex As Exception

                End Try

                Dim gis_elementos = _AqtData.DameGis_Elementos.ToList

                Dim gis_vertex = _AqtData.DameGis_Puntos.ToList

                ' Inner join: elements without a GIS row get no marker, and GIS rows whose code is
                ' not in the dictionary are dropped.
                Dim q = (From elem In _ListaElementos.Values _
                            Join gis In gis_elementos On elem.CodElemento Equals gis.CodElemento _
           Select New Marker With {.cod_elemento = elem.CodElemento, _
                                   .cod_tipo_elemento = elem.CodTipoElemento, _
                                   .nombre = elem.Nombre, _
                                   .nudo_destino = elem.NudoDestino, _
                                   .nudo_origen = elem.NudoOrigen, _
                                   .num_user = elem.NumUser, _
                                   .location = New LatLng(gis.X, gis.Y)}).ToList

                Markers = q

                ' An empty array, which is what Bound receives when no element has a position.
                Dim m(-1) As Marker

                If Markers.Count > 0 Then

                    ' The array is indexed directly by element code, so its length is the highest
                    ' code plus one; with codes 3 and 7 it has 8 slots and only slots 3 and 7 are
                    ' filled, the rest stay Nothing.
                    ReDim m(Markers.Max(Function(o) o.cod_elemento))

                    For Each o As Marker In Markers

                        m(o.cod_elemento) = o

                    Next

                    ' Polyline points are grouped per element so each group can be matched to its
                    ' marker by code.
                    Dim vertexQuery = From p In gis_vertex _
                            Group By p.CodElemento _
                            Into g = Group

                    For Each trz In vertexQuery

                        ' Points whose code lies beyond the array, or falls on an empty slot, get
                        ' no marker and are skipped.
                        Dim o As Marker = If(trz.CodElemento < m.Length, m(trz.CodElemento), Nothing)

                        If Not o Is Nothing Then

                            ' Sorting by Trazado then Orden keeps each line's vertices in stored
                            ' order; Trazado 1 feeds vertices, 2 feeds vertices2, and any other
                            ' value is ignored.
                            For Each pt In From rst In trz.g Order By rst.Trazado, rst.Orden

                                Select Case pt.Trazado
                                    Case 1
                                        o.vertices.Add(New LatLng(pt.XNull, pt.YNull))
                                    Case 2
                                        o.vertices2.Add(New LatLng(pt.XNull, pt.YNull))
                                End Select

                            Next

                        End If

                    Next

                End If

                ' The page reads this array when CargaElementos runs, so it must be assigned
                ' first.
                Bound.elementos = m

                Bound.CargaElementos()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Reloads every marker from the current dictionary rather than removing one, then has Bound
    ''' redraw.
    ''' </summary>
    Public Sub BorrarElemento(CodElemento As Integer) Implements IEditorSinc.BorrarElemento

        ListaElementos = _ListaElementos

        Bound.ReCargaElementos()
    End Sub

    Public Event CerrandoForm As IVisor.CerrandoFormEventHandler Implements IVisor.CerrandoForm

    Public Function DameImage() As Image Implements IEditorSinc.DameImage
        ' No image is produced; always returns Nothing.
        Return Nothing
    End Function

    ''' <summary>
    ''' Full reload first so the new element has a marker, then the map selects and centers on it.
    ''' </summary>
    Public Sub ElementoAdded(TipoElemento As Data.TipoElemento, CodElemento As Integer) Implements IEditorSinc.ElementoAdded

        ListaElementos = _ListaElementos

        Bound.ReCargaElementos()

        Bound.SeleccionarCentrar(CodElemento)

    End Sub

    Public Sub GuardarArchivo() Implements IEditorSinc.GuardarArchivo

    End Sub

    ''' <summary>
    ''' Repainting here only asks the page to readjust its zoom.
    ''' </summary>
    Public Sub Repintar() Implements IVisor.Repintar

        Bound.AjustarZoom()


    End Sub

    Public Sub SeleccionarCentrar(CodElemento As Long) Implements IVisor.SeleccionarCentrar

        Bound.SeleccionarCentrar(CodElemento)

    End Sub

    ''' <summary>
    ''' Rebuilds the marker for a single element from its own GIS rows and sends only that marker to
    ''' the page; the join is expected to yield it at index 0.
    ''' </summary>
    Public Sub ActualizarElementoModificado(ByVal CodElem As Integer) Implements IVisor.ActualizarElementoModificado

        Dim gis_elementos = _AqtData.DameGis_Elemento(CodElem).ToList

        Dim gis_vertex = _AqtData.DameGis_PuntosElemento(CodElem).ToList

        Dim q = (From elem In _ListaElementos.Values _
                    Join gis In gis_elementos On elem.CodElemento Equals gis.CodElemento _
   Select New Marker With {.cod_elemento = elem.CodElemento, _
                           .cod_tipo_elemento = elem.CodTipoElemento, _
                           .nombre = elem.Nombre, _
                           .nudo_destino = elem.NudoDestino, _
                           .nudo_origen = elem.NudoOrigen, _
                           .num_user = elem.NumUser, _
                           .location = New LatLng(gis.X, gis.Y)}).ToList

        Markers = q

        Dim vertexQuery = From p In gis_vertex _
                    Group By p.CodElemento _
                    Into g = Group

        For Each trz In vertexQuery

            ' Points were queried by CodElem, so every group belongs to the one marker at index 0.
            Dim o As Marker = Markers(0)

            If Not o Is Nothing Then

                For Each pt In From rst In trz.g Order By rst.Trazado, rst.Orden

                    Select Case pt.Trazado
                        Case 1
                            o.vertices.Add(New LatLng(pt.XNull, pt.YNull))
                        Case 2
                            o.vertices2.Add(New LatLng(pt.XNull, pt.YNull))
                    End Select

                Next

            End If

        Next

        Bound.ElementoModificado(Markers(0))

    End Sub

    ''' <summary>
    ''' Replaces the element's GIS data: both row sets are deleted, the center is reinserted, then
    ''' each point is written with its list index as Orden; for example, a three-point Conexion
    ''' gives Orden 0, 1, 2 with Trazado 1.
    ''' </summary>
    Private Sub ConexionModificada(ByVal CodElem As Integer, ByVal posicion As String)

        AqtData.BorrarGIS_ElementosByCodElem(CodElem)

        AqtData.BorrarGIS_PuntosByCodElem(CodElem)

        Dim pos As DatosPosicion = JsonConvert.DeserializeObject(Of DatosPosicion)(posicion)

        Dim NuevoCentro As LatLng = pos.Center

        Call InsertarGIS_Elemento(CodElem, NuevoCentro.X, NuevoCentro.Y)

        For i As Integer = 0 To pos.Conexion.Count - 1

            Dim p As LatLng = pos.Conexion(i)

            AqtData.NewGis_PuntosRow(CodElem, p.X, p.Y, i, 1)

        Next

        ' The second line is optional and written as Trazado 2 only when present.
        If Not pos.Conexion2 Is Nothing AndAlso pos.Conexion2.Count > 0 Then

            For i As Integer = 0 To pos.Conexion2.Count - 1

                Dim p As LatLng = pos.Conexion2(i)

                AqtData.NewGis_PuntosRow(CodElem, p.X, p.Y, i, 2)

            Next

        End If

        RaiseEvent ElementoModificado(Me, CodElem)

    End Sub

    ''' <summary>
    ''' A moved element is stored as its new center only; its point rows are deleted and not
    ''' rewritten.
    ''' </summary>
    Private Sub ElemMovido(ByVal CodElem As Integer, ByVal Posicion As String)

        AqtData.BorrarGIS_ElementosByCodElem(CodElem)

        AqtData.BorrarGIS_PuntosByCodElem(CodElem)

        Dim p As LatLng = JsonConvert.DeserializeObject(Of LatLng)(Posicion)

        Call InsertarGIS_Elemento(CodElem, p.X, p.Y)

        RaiseEvent ElementoModificado(Me, CodElem)

    End Sub

    ''' <summary>
    ''' Rama is refused when it has a destination node, Poste/Vertice/Acometida are never refused on
    ''' connections, and every other type is refused when it has an origin or a destination node; a
    ''' refusal returns False without asking.
    ''' </summary>
    Private Function EliminarElemento(codElemento As Integer, tipoElemento As Data.TipoElemento) As Boolean
        Select Case tipoElemento
            Case Data.TipoElemento.Rama
                If Main.AqtData.DameNudoDestino(codElemento) > 0 Then MsgBox("Imposible eliminar elemento conectado", MsgBoxStyle.Exclamation) : Return False
            Case Data.TipoElemento.Poste, Data.TipoElemento.Vertice, Data.TipoElemento.Acometida
            Case Else
                If Main.AqtData.DameNudoOrigen(codElemento) > 0 Or Main.AqtData.DameNudoDestino(codElemento) > 0 Then MsgBox("Imposible eliminar elemento conectado", MsgBoxStyle.Exclamation) : Return False
        End Select

        ' DefaultButton2 makes No the default answer.
        If MsgBox("¿Está seguro que desea eliminar el elemento?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
            ' Runs on the control's creating thread; GIS rows go first, then PeticionBorrado lets
            ' the host remove the element itself.
            Me.Invoke(Sub()
                          AqtData.SinCambios = False
                          AqtData.BorrarGIS_ElementosByCodElem(codElemento)
                          AqtData.BorrarGIS_PuntosByCodElem(codElemento)
                          RaiseEvent PeticionBorrado(Me, codElemento, tipoElemento)
                      End Sub)
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Reads the page's position JSON by element type: point types store only a center, link types
    ''' add Path.b as Trazado 1, and Vertice also adds Path2.b as Trazado 2. Types matching no case
    ''' store no GIS rows, but the host is still notified.
    ''' </summary>
    Private Sub Bound_NuevoElemento(ByVal TipoElemento As Integer, ByVal CodElemento As Integer, ByVal NombreElemento As String, ByVal NudoOrigen As Integer, ByVal NudoDestino As Integer, ByVal NumUser As Integer, ByVal posicion As String)

        Dim tipo As Data.TipoElemento = CType(TipoElemento, Data.TipoElemento)

        Dim pos As DatosPosicion

        Select Case tipo

            ' The To ranges depend on the numeric order of the TipoElemento values.
            Case Data.TipoElemento.Union, Data.TipoElemento.Final, Data.TipoElemento.Deposito, Data.TipoElemento.TomaAlim To Data.TipoElemento.Hidrante

                pos = JsonConvert.DeserializeObject(Of DatosPosicion)(posicion)

                Dim NuevoCentro As LatLng = pos.Center

                Call InsertarGIS_Elemento(CodElemento, NuevoCentro.X, NuevoCentro.Y)

            Case Data.TipoElemento.Rama, Data.TipoElemento.Poste, Data.TipoElemento.Valvula, Data.TipoElemento.VEspecial To Data.TipoElemento.VRetencion, Data.TipoElemento.Bombeo, Data.TipoElemento.Turbina, Data.TipoElemento.Acometida

                pos = JsonConvert.DeserializeObject(Of DatosPosicion)(posicion)

                Dim NuevoCentro As LatLng = pos.Center

                Call InsertarGIS_Elemento(CodElemento, NuevoCentro.X, NuevoCentro.Y)

                For i As Integer = 0 To pos.Path.b.Count - 1

                    Dim p As LatLng = pos.Path.b(i)

                    AqtData.NewGis_PuntosRow(CodElemento, p.X, p.Y, i, 1)

                Next

            Case Data.TipoElemento.Vertice

                pos = JsonConvert.DeserializeObject(Of DatosPosicion)(posicion)

                Dim NuevoCentro As LatLng = pos.Center

                Call InsertarGIS_Elemento(CodElemento, NuevoCentro.X, NuevoCentro.Y)

                For i As Integer = 0 To pos.Path.b.Count - 1
                    Dim p As LatLng = pos.Path.b(i)

                    AqtData.NewGis_PuntosRow(CodElemento, p.X, p.Y, i, 1)

                Next

                For i As Integer = 0 To pos.Path2.b.Count - 1
                    Dim p As LatLng = pos.Path2.b(i)

                    AqtData.NewGis_PuntosRow(CodElemento, p.X, p.Y, i, 2)

                Next

        End Select

        RaiseEvent NuevoElemento(Me, TipoElemento, CodElemento, NombreElemento, NudoOrigen, NudoDestino, NumUser)

        ' Late-bound call on Main, made after the host has been told about the new element.
        Main.RelSecundarias(-1)

    End Sub

    ''' <summary>
    ''' Returns True only when the dialog closes with OK and the coordinate update succeeds; a
    ''' missing coordinate row is first created from LatLng.GetInfoGis so the dialog always gets
    ''' one.
    ''' </summary>
    Private Function Bound_Reproyectar() As Boolean

        'Abrir ventana de reproyeccion
        If GisCoor Is Nothing Then

            Dim Info = LatLng.GetInfoGis

            _AqtData.NewGis_CoordenadasRow(CSng(Info.despX), CSng(Info.despY), CSng(Info.porX), CSng(Info.porY))

            Dim dt = _AqtData.DameGisCoordenadas

            GisCoor = dt.Rows(0)

        End If

        Dim rp As New Reproyectar With {.GisCoor = GisCoor}

        If rp.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Try

                ' Saves the edited row, marks the data as changed, and republishes the transform
                ' for LatLng.
                _AqtData.UpdateGisCoordenadas(rp.GisCoor)

                _AqtData.SinCambios = False

                LatLng.infoGis = JsonConvert.SerializeObject(New st_infoGis With {.despX = GisCoor.SumaX, .despY = GisCoor.SumaY, .porX = GisCoor.multX, .porY = GisCoor.multY})

            Catch ex As Exception

                MsgBox(ex.Message, MsgBoxStyle.Critical)

                Return False

            End Try

            Return True

        End If

        Return False

    End Function

    ''' <summary>
    ''' Stores the center with fixed values for the remaining columns and marks the data as changed.
    ''' </summary>
    Private Sub InsertarGIS_Elemento(CodElemento As Integer, XPos As Decimal, YPos As Decimal)
        _AqtData.NewGis_ElementosRow(CodElemento, XPos, YPos, 5, 4, -1, 0, 1, 1, True, -1, False, -1, -1, 0)
        _AqtData.SinCambios = False
    End Sub

    Public Sub LimpiaElementos()
        Bound.LimpiaElementos()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Calls the page's script function named test.
        WebBrowser1.Document.InvokeScript("test")
    End Sub
End Class
