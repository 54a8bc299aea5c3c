' Builds a GIS view of the current scenario's scheme in a DotSpatial map: one shapefile-backed
' layer per element kind, filled with points and polylines taken from AQTData.Data and then saved
' to disk. CreaTopologia runs the steps in a fixed order: AsignaInfoCapas fills the layer table
' _capas once (later calls only clear the two map groups), and CrearCapas writes and reopens an
' empty shapefile per entry and adds it to the main or auxiliary group with its symbology.
' AnyadirDatosTopologia then writes the features, and GuardaCapas saves them. While features are
' written, the map's SelectedLayer, _efCapaActiva and _eiTipoElemento are shared state that
' ActivaCapa keeps in step, and CrearElementoShp relies on all three pointing at the same layer.
' The per-layer arrays (names, codes, files, drawing modes) are parallel to _capas, so index i
' means the same layer in each of them.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.IO

Imports DotSpatial.Controls
Imports DotSpatial.Data
Imports DotSpatial.Topology
Imports DotSpatial.Symbology


''' <summary>
''' Keeps the layer table and the two map groups across calls, so CreaTopologia can be run again on
''' the same map to rebuild the layers.
''' </summary>
Public Class Topologia

#Region " Variables"

#Region "Constantes públicas"

    ''' <summary>
    ''' Tipos de elementos cubiertos en esta álgebra de mapa
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum TipoElemento As Integer
        ''' <summary>
        ''' CtFlecha is the starting value of _eiTipoElemento, before any layer is activated; from
        ''' CtNudo on, each value equals the index of its layer in _capas, so 0 to 14 are main
        ''' layers and the Aux members 15 to 19 are their auxiliary line layers.
        ''' </summary>
        CtFlecha = -1
        CtNudo = 0
        CtEmbalse
        CtDemanda
        CtAcuifero
        CtConduccion1
        CtConduccion2
        CtConduccion3
        CtConduccion4
        CtConduccion5
        CtRecarga
        CtBombeo
        CtToma
        CtCentralHidroelectrica
        CtAportacion
        CtRetorno
        'Auxiliares
        CtEmbalseAux
        CtAcuiferoAux
        CtCentralHidroelectricaAux
        CtAportacionAux
        CtRetornoAux
    End Enum
    '***********************
    'Privadas
    '***********************

    Private Const NumCapas As Integer = 22

    ''' <summary>
    ''' One entry per layer, filled by AsignaInfoCapas; CrearCapas sets Feature and IntFeature, and
    ''' NumElems only grows when CrearElementoShp numbers elements itself.
    ''' </summary>
    Private Structure InfoCapas
        Friend Nombre As String
        Friend Icono As Image   'icono asociado al tipo de elemento
        Friend TipoCapa As String   'puede ser "punto", "linea" o "auxiliar"
        ''' <summary>
        ''' Below -1 it is the negated _capas index of the auxiliary layer that holds this element's
        ''' lines, for example -16 on Acuiferos sends them to Acuiferos_linAux at 16; on an
        ''' auxiliary layer it is the non-negative index of its main layer; -1 means neither.
        ''' </summary>
        Friend IdCapaAuxiliar As Integer
        Friend IconoTamanio As Integer  'para capas tipo puntos
        Friend CodTipoElem As Integer
        Friend Descripcion As String
        Friend Archivo As String
        Friend Feature As FeatureSet
        ''' <summary>
        ''' Position of the layer inside its own group's Layers (main or auxiliary), used later to
        ''' select it.
        ''' </summary>
        Friend IntFeature As Integer
        Friend NumElems As Integer
    End Structure
    Private _capas As InfoCapas()

    Private ReadOnly _aqtData As AQTData.Data
    Private ReadOnly _map1 As Map
    Private ReadOnly _tablaDatosNombres() As String = {"CodElemento", "NumUser", "NomElem", "NudoOrigen", "NudoDestino"}
    ''' <summary>
    ''' Paired by index with _tablaDatosNombres; the column loop stops at the last name, so only the
    ''' first five types are read.
    ''' </summary>
    Private ReadOnly _tablaDatosTipos() As String = {"System.Int32", "System.Int32", "System.String", "System.Int32", "System.Int32", "System.Int32"}

    ''' <summary>
    ''' Layer names, indexed like _capas; CrearCapas also sets them as FeatureSet names, which
    ''' ActivaCapa matches to find a layer.
    ''' </summary>
    Private ReadOnly _listaNombres As String() = { _
                                                  "Nudos", "Embalses", "Demandas", "Acuiferos", _
                                                  "Conducciones", "Conducciones2", _
                                                  "Conducciones3", "Conducciones4", "Conducciones5", _
                                                  "Recargas", "Bombeos", "Tomas", _
                                                  "Hidroelectricas", "Aportaciones", "Retornos", _
                                                  "Embalses_linAux", "Acuiferos_linAux", _
                                                  "Hidroelectricas_linAux", "Aportaciones_linAux", "Retornos_linAux", _
                                                  "Subcuencas", "Subcuencas_linAux" _
                                                  }
    ''' <summary>
    ''' Element type code of each layer. Codes 12, 110, 80, 20, 90 and 25 appear twice, on the main
    ''' and on the auxiliary layer, and IdCapadeTipoElem returns the first match, which is the main
    ''' layer in every one of these pairs.
    ''' </summary>
    Private ReadOnly _liCodTipoElem As Short() = { _
                                                 10, 12, 30, 110, _
                                                 50, 51, _
                                                 52, 53, 54, _
                                                 70, 60, 40, _
                                                 80, 20, 90, _
                                                 12, 110, _
                                                 80, 20, 90, _
                                                 25, 25 _
                                                 }
    ''' <summary>
    ''' Drawing mode per layer as read by AnyadirDatosTopologia: 1 writes only a point, 2 only a
    ''' polyline, 3 and 4 both, the point in the layer itself and the polyline wherever
    ''' IdCapaAuxiliar sends it.
    ''' </summary>
    Private ReadOnly _miTipoTrazado As Short() = {1, 1, 1, 1, 2, 2, 2, 2, 2, 2, 2, 2, 4, 3, 3, 1, 1, 4, 3, 3, 3, 3}
    ''' <summary>
    ''' Posiciones en el array _capas de los diferentes tipos de elementos, según se definen en la clase clsAqtData.TipoElem
    ''' </summary>
    ''' <remarks></remarks>
    Private ReadOnly _miOrdenCapas As Short() = {19, 18, 17, 16, 15, 14, 13, 12, 11, 10, 9, 8, 7, 6, 5, 4, 3, 2, 1, 0, 20, 21}

    ''' <summary>
    ''' Code written to CodElemento and NumUser of the next point; incremented when CrearElementoShp
    ''' numbers elements itself, otherwise replaced by the code from the supplied row.
    ''' </summary>
    Private _miElemId As Integer ' contador de elementos
    Private _efCapaActiva As FeatureSet
    Private _eiTipoElemento As TipoElemento = TipoElemento.CtFlecha

    ''' <summary>
    ''' Auxiliary group holding the _linAux layers, created collapsed and unchecked; whether the
    ''' groups exist is how CreaTopologia tells a first call from a rebuild.
    ''' </summary>
    Private _mapGrupoAux As MapGroup
    Private _mapGrupo As MapGroup

#End Region '*** Constantes y Variables
#End Region '*** Variables

#Region "Construcción de la instancia"

    ''' <summary>
    ''' Only stores the references; nothing is built until CreaTopologia is called.
    ''' </summary>
    Public Sub New(ByVal aqtData As AQTData.Data, ByVal map1 As Map)
        _aqtData = aqtData
        _map1 = map1
    End Sub

    Public Sub CreaTopologia()

        ' On a rebuild the groups and the layer table already exist, so only the old layers are
        ' removed; the NumElems counters in _capas are not reset.
        If _mapGrupo IsNot Nothing Then
            'Eliminamos las capas existentes
            _mapGrupo.Layers.Clear()
            _mapGrupoAux.Layers.Clear()
        Else
            AsignaInfoCapas()
        End If

        CrearCapas()
        AnyadirDatosTopologia()
        GuardaCapas()
    End Sub

#End Region


#Region "Métodos privados"


    ''' <summary>
    ''' Fills _capas from local tables that are parallel by index to _listaNombres and
    ''' _liCodTipoElem; changing the layer count or order means changing every one of these arrays,
    ''' _miTipoTrazado, _miOrdenCapas and NumCapas together.
    ''' </summary>
    Private Sub AsignaInfoCapas()

        'Definimos los campos de los estrcuturas de info de capas
        '================================================================================
        'Asignamos los atributos y los símbolos
        ReDim _capas(NumCapas - 1)
        Dim archivos As String() = { _
                                    "aqtNudos.shp", "aqtEmbalses.shp", "aqtDemandas.shp", "aqtAcuiferos.shp", _
                                    "aqtConducciones.shp", "aqtConducciones2.shp", _
                                    "aqtConducciones3.shp", "aqtConducciones4.shp", "aqtConducciones5.shp", _
                                    "aqtRecargas.shp", "aqtBombeos.shp", "aqtTomas.shp", _
                                    "aqtHidroelectricas.shp", "aqtAportaciones.shp", "aqtRetornos.shp", _
                                    "aqtEmbalses_linAux.shp", "aqtAcuiferos_linAux.shp", _
                                    "aqtHidroelectricas_linAux.shp", "aqtAportaciones_linAux.shp", "aqtRetornos_linAux.shp", _
                                    "aqtSubCuencas.shp", "aqtSubCuencas_linAux.shp" _
                                    }

        Dim descripciones = { _
                           My.Resources.NUDOS, My.Resources.embalses, My.Resources.DEMANDAS, My.Resources.ACUIFEROS, _
                            My.Resources.CONDUCCIONES1, My.Resources.CONDUCCIONES2, _
                            My.Resources.CONDUCCIONES3, My.Resources.CONDUCCIONES4, My.Resources.CONDUCCIONES5, _
                            My.Resources.RECARGAS, My.Resources.BOMBEOS, My.Resources.TOMAs, _
                            My.Resources.Hidroelectricas, My.Resources.APORTACIONES, My.Resources.RETORNOS, _
                            My.Resources.embalses_linaux, My.Resources.Acuiferos_linAux, _
                                My.Resources.Hidroelectricas_linAux, My.Resources.Aportaciones_linAux, My.Resources.Retornos_linAux, _
                            My.Resources.SubCuencas, My.Resources.SubCuencas_linAux _
                           }

        Dim tipos = { _
                   "punto", "punto", "punto", "punto", _
                                            "linea", "linea", _
                                            "linea", "linea", "linea", _
                                            "linea", "linea", "linea", _
                                            "punto", "punto", "punto", _
                                            "auxiliar", "auxiliar", _
                                            "auxiliar", "auxiliar", "auxiliar", _
                                            "punto", "auxiliar" _
                                        }

        ' Main layers with a value below -1 send their lines to an auxiliary layer, and each
        ' auxiliary layer points back to its main one. Embalses keeps -1 and has drawing mode 1,
        ' so its elements get points only.
        Dim idCapasAuxiliares = { _
                        -1, -1, -1, -16, _
                        -1, -1, -1, -1, -1, -1, -1, -1, -17, -18, -19, _
                        1, 3, 12, 13, 14, -21, 20 _
                                    }

        Dim tamanios = {15, 30, 30, 30, _
                                20, 20, 20, 20, 20, _
                                20, 20, 20, _
                                20, 30, 20, _
                                20, 20, 20, 20, 20, _
                                20, 20}

        Dim iconoNudo As Image = My.Resources.nudo

        Dim list As Image() = {My.Resources.nudo,
                               My.Resources.Embals, My.Resources.Demanda, My.Resources.acuifero,
                                iconoNudo, iconoNudo, iconoNudo, iconoNudo, iconoNudo,
                                iconoNudo, iconoNudo, iconoNudo,
                                My.Resources.central, My.Resources.apo, My.Resources.Retorn,
                                iconoNudo, iconoNudo, iconoNudo, iconoNudo, iconoNudo,
                                My.Resources.imgCuenca, iconoNudo}

        For i = 0 To NumCapas - 1
            With _capas(i)
                .Nombre = _listaNombres(i)
                .Archivo = archivos(i)
                .Descripcion = descripciones(i)
                .TipoCapa = tipos(i)
                .IdCapaAuxiliar = idCapasAuxiliares(i)
                .IconoTamanio = tamanios(i)
                .CodTipoElem = _liCodTipoElem(i)
                .Icono = list(i)
            End With
        Next


    End Sub


    ''' <summary>
    ''' Creates one empty shapefile per _capas entry in the scenario's TopologiaGis folder, reopens
    ''' it from disk and adds it as a layer: point and line layers go to the main group, auxiliary
    ''' layers to the auxiliary group.
    ''' </summary>
    Private Sub CrearCapas()
        'Lo primero es crear una capa para cada tipo de elemento

        If _mapGrupo Is Nothing Then
            _mapGrupoAux = New MapGroup(_map1, My.Resources.GrupoAuxiliares) With {.IsExpanded = False, .Checked = False}
            _mapGrupo = New MapGroup(_map1, My.Resources.GrupoPrincipales) With {.IsExpanded = True}
        End If

        ' The folder is the directory of praBaseDatos, then praPathEscenario, then TopologiaGis;
        ' it is created on demand, and files from an earlier run are overwritten by Save below.
        Dim subPathGIS As String = IO.Path.GetDirectoryName(_aqtData.praBaseDatos)
        subPathGIS = Path.Combine(subPathGIS, _aqtData.praPathEscenario, "TopologiaGis")
        If Not Directory.Exists(subPathGIS) Then
            Directory.CreateDirectory(subPathGIS)
        End If

        ' Any exception ends layer creation without a report; entries not reached keep the Feature
        ' they had, which is Nothing on a first call, and GuardaCapas skips those.
        Try
            Dim i As Integer
            Dim ifeature As Integer

            For i = 0 To NumCapas - 1

                ' _miOrdenCapas gives the creation order, not an index map. Entries of -1 skip a
                ' slot.
                ifeature = _miOrdenCapas(i)
                If ifeature < 0 Then
                    Continue For
                End If

                ' Each value of _miOrdenCapas is used as an index into _capas, so layers are
                ' created in the order 19 down to 0, then 20 and 21; this order fixes IntFeature.
                ' For example, auxiliary layers 19 to 15 take auxiliary positions 0 to 4, Retornos
                ' (14) takes main position 0 and Nudos (0) main position 14.
                With _capas(ifeature)
                    Dim efCapa As New FeatureSet()

                    'Edita la capa shape
                    If .TipoCapa = "punto" Then
                        efCapa.FeatureType = FeatureType.Point
                    Else
                        efCapa.FeatureType = FeatureType.Line
                    End If
                    efCapa.Projection = _map1.Projection
                    'Como ha de editarse shape y añadirlo al Map para
                    'que pueda ser utilizado para esta sesión en MapWindow
                    For j As Integer = 0 To UBound(_tablaDatosNombres)
                        ' Every layer gets the same five attribute columns, which lets
                        ' AnyadirDatosTopologia copy one buffer row into any layer by column name.
                        Dim c As DataColumn = New DataColumn(_tablaDatosNombres(j), Type.[GetType](_tablaDatosTipos(j)))
                        efCapa.DataTable.Columns.Add(c)
                    Next

                    efCapa.Filename = Path.Combine(subPathGIS, .Archivo)

                    efCapa.Save()
                    ' The set written empty is reopened from the same path, and the reopened
                    ' object is the one kept in _capas and added to the map.
                    efCapa = CType(FeatureSet.OpenFile(Path.Combine(subPathGIS, .Archivo)), FeatureSet)
                    _capas(ifeature).Feature = efCapa


                    If .TipoCapa = "punto" Then
                        Dim poLaye As MapPointLayer = CType(_mapGrupo.Layers.Add(efCapa), MapPointLayer)
                        ' la capa se añade a la lista de capas actuales
                        _capas(ifeature).IntFeature = _mapGrupo.Layers.Count - 1
                        poLaye.Symbolizer = New PointSymbolizer(.Icono, .IconoTamanio)
                        poLaye.LegendText = .Descripcion

                        poLaye.ShowLabels = True
                        Dim labelLayer As New MapLabelLayer(poLaye)
                        labelLayer.Symbolizer.OffsetY = 14
                        labelLayer.Symbolizer.Orientation = ContentAlignment.TopCenter
                        ' Labels show the element name from the NomElem attribute, with a vertical
                        ' offset of 14.
                        labelLayer.Symbology.Categories(0).Expression = "[NomElem]"
                        poLaye.LabelLayer = labelLayer

                    ElseIf .TipoCapa = "auxiliar" Then
                        ' Auxiliary layers get no label layer and keep their default symbolizer;
                        ' since CrearElementoShp calls LabelLayer.CreateLabels, only polylines are
                        ' written while one of them is selected.
                        Dim poLaye As MapLineLayer = CType(_mapGrupoAux.Layers.Add(efCapa), MapLineLayer)
                        ' la capa se añade a la lista de capas actuales
                        _capas(ifeature).IntFeature = _mapGrupoAux.Layers.Count - 1

                        poLaye.LegendText = .Descripcion

                    Else
                        Dim poLineLayer As MapLineLayer = CType(_mapGrupo.Layers.Add(efCapa), MapLineLayer)
                        ' la capa se añade a la lista de capas actuales
                        _capas(ifeature).IntFeature = _mapGrupo.Layers.Count - 1
                        ' El estilo estándar de las capas línea es flecha solida azul

                        Dim flecha As New CartographicStroke(Color.Blue)
                        flecha.EndCap = Drawing2D.LineCap.ArrowAnchor
                        flecha.DashStyle = Drawing2D.DashStyle.Solid
                        flecha.Width = 1
                        ' Codes 40, 60 and 70 (Tomas, Bombeos, Recargas) are drawn dashed at width
                        ' 0.5; every other line layer gets a solid blue arrow of width 1.
                        Select Case .CodTipoElem
                            Case 40, 60, 70
                                flecha.DashStyle = Drawing2D.DashStyle.Dash
                                flecha.Width = 0.5
                        End Select

                        ' Adding the arrow and then removing index 0 drops the stroke that was
                        ' first before the arrow was added.
                        poLineLayer.Symbolizer.Strokes.Add(flecha)
                        poLineLayer.Symbolizer.Strokes.RemoveAt(0)
                        poLineLayer.LegendText = .Descripcion
                        poLineLayer.ShowLabels = True
                        Dim labelLayer As New MapLabelLayer(poLineLayer)
                        labelLayer.Symbolizer.Orientation = ContentAlignment.TopCenter
                        labelLayer.Symbology.Categories(0).Expression = "[NomElem]"
                        poLineLayer.LabelLayer = labelLayer
                    End If
                    ' ActivaCapa finds a layer's _capas entry by comparing this name.
                    efCapa.Name = .Nombre   'se utiliza también como identificador de la capa
                    _capas(ifeature).Feature = efCapa   'se guarda la referencia porque los FeatureSetTool.GetFeatureSet(MW, capa) no funcionan bien
                End With

            Next


        Catch excepcion As Exception
            ' aquí se controlan los errores
        End Try


    End Sub


    ''' <summary>
    ''' Writes every scenario element into the layers, in ascending CodTipoElem order so that each
    ''' type's layer is activated once; does nothing unless the current scenario's TopologiaDB is 1.
    ''' </summary>
    Private Sub AnyadirDatosTopologia()
        Dim iTipo As Integer
        Dim iTipoPrevio As Integer
        Dim iCapa As Integer
        If _aqtData.DameEscenarioActual.TopologiaDB <> 1 Then
            Exit Sub
        End If
        Try

            'creamos datatable para ir rellenando las entidades
            Dim daTabla As New DataTable
            ' daTabla is a one-row buffer with untyped columns; its single row is overwritten for
            ' each element and either passed to CrearElementoShp or copied into the line feature.
            For Each sName In _tablaDatosNombres
                daTabla.Columns.Add(sName)
            Next
            'añado un valor fijo
            daTabla.Rows.Add()

            'Leemos la tabla TAuxEscElem
            Dim listElem = From x In _aqtData.DameListaElementos() Order By x.CodTipoElem
            ' Keyed by CodElemento: a duplicate code makes ToDictionary throw, reported by the
            ' outer catch, and an element, origin or destination code with no GIS row throws
            ' inside the loop.
            Dim dicGisElementos = _aqtData.DameGis_Elementos().ToDictionary(Of Integer)(Function(o) o.CodElemento)
            Dim daGisPuntos = _aqtData.DameGis_Puntos

            'Recorremos la relación de elementos y la topología cargada en memoria, 
            For Each rowAux In listElem
                'recorremos por tipo de elemento
                iTipo = rowAux.CodTipoElem
                ' Codes 110 to 117 are all treated as 110, so an element of type 113, for example,
                ' goes to the Acuiferos layer at index 3.
                If iTipo > 109 And iTipo < 118 Then
                    iTipo = 110
                End If
                Try
                    ' iTipoPrevio starts at 0, so the first element with a non-zero type activates
                    ' its layer; after that a layer is activated only when the type changes, which
                    ' is why the auxiliary switch below has to be undone.
                    If iTipo <> iTipoPrevio Then
                        'Activamos la capa
                        iCapa = IdCapadeTipoElem(iTipo)
                        ' The layer is selected by its main-group position. An unknown code leaves
                        ' iCapa at -1, indexing _capas fails, and the inner catch reports the
                        ' element and rethrows, ending the whole load.
                        _map1.Layers.SelectedLayer = _mapGrupo.Layers(CShort(_capas(iCapa).IntFeature))
                        ActivaCapa(CShort(iCapa))
                        iTipoPrevio = iTipo
                    End If

                    ' The element's own position comes from GIS_Elementos; it becomes the point
                    ' feature and, for code 80, the middle vertex of the polyline.
                    Dim rowElemento As AQTData.AQTDataSet.GIS_ElementosRow = dicGisElementos(rowAux.CodElemento)
                    Dim coordenada As New DotSpatial.Topology.Coordinate(rowElemento.XNull, rowElemento.YNull)
                    Dim punto As New DotSpatial.Topology.Point(coordenada)

                    ' Modes 1, 3 and 4 write a point; the buffer row carries the codes and name,
                    ' so CrearElementoShp copies them instead of numbering the element itself.
                    If _miTipoTrazado(iCapa) <> 2 Then
                        'escribimos elementos punto: Nudos, Embalses
                        daTabla.Rows(0)("CodElemento") = rowAux.CodElemento
                        daTabla.Rows(0)("NomElem") = rowAux.NomElem
                        daTabla.Rows(0)("NudoOrigen") = rowAux.NudoOrigenNull
                        daTabla.Rows(0)("NudoDestino") = rowAux.NudoDestinoNull
                        Dim GeometryPunto As Geometry = punto
                        CrearElementoShp(GeometryPunto, daTabla.Rows(0), 0, 0)
                        ' The point is read back from the ByRef argument so that the code-80
                        ' branch uses the geometry that was added.
                        punto = DirectCast(GeometryPunto, DotSpatial.Topology.Point)
                    End If

                    ' Modes 2, 3 and 4 write a polyline running from the origin node through
                    ' stored vertices to the destination node.
                    If _miTipoTrazado(iCapa) <> 1 Then
                        'escribimos elementos linea
                        'aunque los datos están en la tabla básica aqui se
                        'descodifican para los shp

                        If _capas(iCapa).IdCapaAuxiliar < -1 Then
                            'activamos la capa auxiliar
                            Dim icapaAux As Short = CShort(-1 * _capas(iCapa).IdCapaAuxiliar)
                            ' For example Hidroelectricas (12) holds -17, so its polyline goes to
                            ' Hidroelectricas_linAux at 17, selected by its auxiliary-group
                            ' position.
                            _map1.Layers.SelectedLayer = _mapGrupoAux.Layers(_capas(icapaAux).IntFeature)
                            ActivaCapa(icapaAux)
                        End If

                        'obtenemos las coordenadas de los vertices
                        Dim coordList As New List(Of Coordinate)
                        Dim lineString As New DotSpatial.Topology.LineString(coordList)
                        ' An empty LineString is added first and its coordinates are appended
                        ' afterwards; Features(Count - 1) below is this same feature.
                        Dim nFeature As IFeature = _efCapaActiva.AddFeature(lineString)

                        'Como es una conducción añadimos el origen y el final
                        'si no está informado el origen se toma el propio elemento
                        Dim iNudo As Integer = rowAux.NudoOrigenNull
                        ' Aportaciones, Retornos and Subcuencas with origin 0 start the line at
                        ' their own position; for any other element an origin of 0 is looked up as
                        ' code 0.
                        If iNudo = 0 And (iTipo = 20 Or iTipo = 90 Or iTipo = 25) Then
                            iNudo = rowAux.CodElemento
                        End If
                        Dim rowNudo As AQTData.AQTDataSet.GIS_ElementosRow = dicGisElementos(iNudo)
                        coordenada = New Coordinate(rowNudo.XNull, rowNudo.YNull)
                        nFeature.Coordinates.Add(coordenada)
                        daTabla.Rows(0)("CodElemento") = rowAux.CodElemento
                        daTabla.Rows(0)("NomElem") = rowAux.NomElem
                        daTabla.Rows(0)("NudoOrigen") = rowAux.NudoOrigen
                        daTabla.Rows(0)("NudoDestino") = rowAux.NudoDestino
                        ' All five attributes are copied by name from the buffer into the new
                        ' feature; here NumUser stays as the buffer holds it, and NudoOrigen and
                        ' NudoDestino are read directly rather than through their Null variants.
                        For Each sName In _tablaDatosNombres
                            nFeature.DataRow.Item(sName) = daTabla.Rows(0).Item(sName)
                        Next

                        'añadimos los vértices intermedios

                        For Each row As DataRow In daGisPuntos.Select("CodElemento = " & rowAux.CodElemento & " and Trazado = 1")
                            ' Stored vertices with Trazado = 1 are appended in the order Select
                            ' returns them, and InitializeVertices after each add rebuilds the
                            ' set's vertex array.
                            coordenada = New Coordinate(CDbl(row.Item("X")), CDbl(row.Item("Y")))
                            _efCapaActiva.Features(_efCapaActiva.Features.Count - 1).Coordinates.Add(coordenada)
                            _efCapaActiva.InitializeVertices()
                        Next

                        ' A hydroelectric (code 80) polyline continues through the plant's own
                        ' point and then its Trazado = 2 vertices, so it reads origin, first
                        ' stretch, plant, second stretch, destination.
                        If iTipo = 80 Then
                            'Si es una central añadimos el punto de la capa auxiliar
                            _efCapaActiva.Features(_efCapaActiva.Features.Count - 1).Coordinates.Add(punto.Coordinate)
                            _efCapaActiva.InitializeVertices()
                            For Each row As DataRow In daGisPuntos.Select("CodElemento = " & rowAux.CodElemento & " and Trazado = 2")
                                coordenada = New Coordinate(CDbl(row.Item("X")), CDbl(row.Item("Y")))
                                _efCapaActiva.Features(_efCapaActiva.Features.Count - 1).Coordinates.Add(coordenada)
                                _efCapaActiva.InitializeVertices()
                            Next
                        End If

                        'Por último el Nudo Destino
                        iNudo = rowAux.NudoDestinoNull
                        ' The destination has no fallback: NudoDestinoNull has to be a key of
                        ' dicGisElementos or the lookup throws.
                        rowNudo = dicGisElementos(iNudo)
                        coordenada = New Coordinate(rowNudo.XNull, rowNudo.YNull)
                        _efCapaActiva.Features(_efCapaActiva.Features.Count - 1).Coordinates.Add(coordenada)
                        _efCapaActiva.InitializeVertices()

                        ' The selected layer here is the one holding the new polyline, auxiliary
                        ' or main.
                        Dim flayer = CType(_map1.Layers.SelectedLayer, FeatureLayer)
                        flayer.DataSet.InitializeVertices()
                        flayer.AssignFastDrawnStates()

                        'Si el elemento es auxiliar desactivamos la capa 
                        If _capas(iCapa).IdCapaAuxiliar < -1 Then
                            ' Restoring the main layer is needed because the next element of the
                            ' same type does not re-activate it, and its point would otherwise go
                            ' to the auxiliary layer, which has no label layer.
                            _map1.Layers.SelectedLayer = _mapGrupo.Layers(_capas(iCapa).IntFeature)
                            ActivaCapa(CShort(iCapa))
                        End If

                    End If


                Catch crearExc As Exception
                    ' The message names the element, is shown, and is rethrown, so the outer catch
                    ' shows a second message and the remaining elements are not written.
                    Dim msgExc As String = "Error trazando vista GIS del esquema. En CodElemento=" & rowAux.CodElemento & " Nombre= " & rowAux.NomElem & vbNewLine & crearExc.ToString
                    MsgBox(msgExc)
                    Throw New Exception(msgExc)
                End Try
            Next

            ' Reached only when every element was written.
            _map1.ZoomToMaxExtent()

        Catch exc As Exception
            MsgBox(exc.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Adds a geometry to the active FeatureSet with its five attributes. With dr0 the codes and
    ''' name come from the row; without it the element gets the current _miElemId and a name such as
    ''' "Nudos 3" built from the layer name and its counter, and nOr and nFn give the node codes
    ''' only in that case.
    ''' </summary>
    Private Sub CrearElementoShp(ByRef puntolinea As Geometry, Optional ByRef dr0 As DataRow = Nothing, Optional nOr As Integer = 0, Optional nFn As Integer = 0)
        ' crea un elemento punto en la capa seleccionada
        Dim sNomElem As String

        Dim nodoOrigen As Integer = nOr
        Dim nodoFinal As Integer = nFn

        Dim pfElem As IFeature = _efCapaActiva.AddFeature(puntolinea)


        If dr0 Is Nothing Then
            ' Hydroelectric, Aportacion, Retorno and type 20 elements do not advance the counters,
            ' so they reuse the number and name index of the element created before them.
            If _eiTipoElemento <> TipoElemento.CtCentralHidroelectrica And _eiTipoElemento <> TipoElemento.CtAportacion And _eiTipoElemento <> TipoElemento.CtRetorno And _eiTipoElemento <> CType(20, TipoElemento) Then
                _miElemId += 1
                _capas(_eiTipoElemento).NumElems += 1
            End If

            'adjudicamos el nombre que llevará a la tabla de atributos
            sNomElem = _capas(_eiTipoElemento).Nombre & " " & _capas(_eiTipoElemento).NumElems
        Else
            ' The conversions need non-null values; AnyadirDatosTopologia fills all four columns
            ' before each call.
            _miElemId = CInt(dr0.Item("CodElemento"))
            sNomElem = CStr(dr0.Item("NomElem"))
            nodoOrigen = CInt(dr0.Item("NudoOrigen"))
            nodoFinal = CInt(dr0.Item("NudoDestino"))

        End If

        'y añadimos el DataRow en la tabla asociada al shape
        pfElem.DataRow.BeginEdit()

        ' NumUser gets the same value as CodElemento.
        pfElem.DataRow("CodElemento") = _miElemId
        pfElem.DataRow("NumUser") = _miElemId
        pfElem.DataRow("NomElem") = sNomElem
        pfElem.DataRow("NudoOrigen") = nodoOrigen
        pfElem.DataRow("NudoDestino") = nodoFinal

        pfElem.DataRow.EndEdit()

        ' The selected map layer has to be the one wrapping _efCapaActiva and must have a
        ' LabelLayer, which only main point and line layers get in CrearCapas.
        Dim flayer = CType(_map1.Layers.SelectedLayer, FeatureLayer)
        'imprescindible inicializar los vértices aquí, para qeu la capa funcione con el cursor.
        flayer.DataSet.InitializeVertices()
        flayer.AssignFastDrawnStates()
        flayer.LabelLayer.CreateLabels()

        'Actualizamos el FeatureSet de la capa activa
        _efCapaActiva.InitializeVertices()
        _efCapaActiva.UpdateExtent()


    End Sub

    ''' <summary>
    ''' Devuelve id de la capa del tipo de elemento actual
    ''' </summary>
    ''' <param name="tipoElem"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IdCapadeTipoElem(ByVal tipoElem As Integer) As Integer
        ' Linear search returning the first _capas index with that code, or -1 if none; for
        ' duplicated codes the main layer wins, e.g. 80 gives 12, not 17.
        Dim aCapa As InfoCapas
        For i = 0 To NumCapas - 1
            aCapa = _capas(i)
            If aCapa.CodTipoElem = tipoElem Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Points _efCapaActiva at a layer's FeatureSet and sets _eiTipoElemento. With iCapa the index
    ''' is taken as given; without it the selected layer's dataset name is matched against the layer
    ''' names, and an unknown name leaves the previous state untouched. Callers set SelectedLayer to
    ''' the same layer first.
    ''' </summary>
    Private Sub ActivaCapa(Optional ByVal iCapa As Short = -1)

        If _map1.Layers.Count <= 0 Then
            Exit Sub
        End If

        ' With no selected layer it falls back to Embalses at index 1.
        If _map1.Layers.SelectedLayer Is Nothing Then
            _efCapaActiva = _capas(1).Feature
            _eiTipoElemento = TipoElemento.CtEmbalse
            If _capas(1).IdCapaAuxiliar >= 0 Then
                _eiTipoElemento = CType(_capas(1).IdCapaAuxiliar, TipoElemento)
            End If
            Exit Sub
        End If

        ' The dataset is used only for its Name; the FeatureSet kept is the one stored in _capas,
        ' not this object.
        Dim efCapaActiva As DotSpatial.Data.DataSet = CType(_map1.Layers.SelectedLayer.DataSet, DotSpatial.Data.DataSet)
        If efCapaActiva Is Nothing Then
            Exit Sub
        End If

        Dim i As Short
        If iCapa < 0 Then
            'Miramos el tipo de shp
            For i = 0 To NumCapas - 1
                If _capas(i).Nombre = efCapaActiva.Name Then
                    Exit For
                End If
            Next
            If i >= NumCapas Then
                Exit Sub            'No es un tipo de elemento válido para la topología
            End If
        Else
            i = iCapa
        End If


        _efCapaActiva = _capas(i).Feature
        _eiTipoElemento = CType(i, TipoElemento)
        ' An auxiliary layer reports its main layer's type, e.g. index 16 gives CtAcuifero (3);
        ' Subcuencas keeps 20, which has no enum name.
        If _capas(i).IdCapaAuxiliar >= 0 Then
            _eiTipoElemento = CType(_capas(i).IdCapaAuxiliar, TipoElemento)
        End If
    End Sub

    ''' <summary>
    ''' Writes every created layer back to its shapefile; it runs last in CreaTopologia so the files
    ''' hold the features added by AnyadirDatosTopologia.
    ''' </summary>
    Private Sub GuardaCapas()

        Dim i As Integer

        ' Layers never created are skipped because their Feature is Nothing.
        For i = 0 To NumCapas - 1
            If (_capas(i).Feature IsNot Nothing) Then
                _capas(i).Feature.Save()
            End If

        Next

    End Sub

#End Region '*** Metodos privados


End Class
