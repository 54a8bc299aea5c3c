' Sustituto de la biblioteca SIG (DotSpatial): capas, grupos y colecciones de capas de
' DotSpatial.Controls. Las capas de puntos, líneas y polígonos se dibujan con GDI+.
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms
Imports DotSpatial.Data
Imports DotSpatial.Symbology
Imports DotSpatial.Topology
Imports Nts = NetTopologySuite.Geometries

Namespace DotSpatial.Controls

    ''' <summary>Herramienta activa del ratón en el mapa.</summary>
    Public Enum FunctionMode
        None = 0
        Pan
        [Select]
        ZoomIn
        ZoomOut
        Info
    End Enum

    ''' <summary>Qué hacer cuando una capa nueva no trae proyección (aquí nunca se pregunta).</summary>
    Public Enum ActionMode
        Prompt = 0
        Always
        Never
    End Enum

    ''' <summary>Una capa del mapa (de entidades o un grupo).</summary>
    Public Interface IMapLayer
        Inherits ILayer
    End Interface

    ''' <summary>Un grupo de capas de la leyenda.</summary>
    Public Interface IMapGroup
        Inherits IMapLayer
        ReadOnly Property Layers As MapLayerCollection
    End Interface

    ''' <summary>El marco del mapa: la raíz de sus capas en la leyenda.</summary>
    Public Interface IMapFrame
        ReadOnly Property Layers As MapLayerCollection
        ReadOnly Property ContextMenuItems As List(Of ToolStripItem)
    End Interface

    Friend Class MapFrame
        Implements IMapFrame

        Private ReadOnly _mapa As Map

        Friend Sub New(ByVal mapa As Map)
            _mapa = mapa
        End Sub

        Public ReadOnly Property Layers As MapLayerCollection Implements IMapFrame.Layers
            Get
                Return _mapa.Layers
            End Get
        End Property

        Public ReadOnly Property ContextMenuItems As New List(Of ToolStripItem) Implements IMapFrame.ContextMenuItems
    End Class

    Public Module MapFrameExt

        ''' <summary>Todos los grupos del marco, también los que están dentro de otros grupos.</summary>
        <Extension()>
        Public Function GetAllGroups(ByVal frame As IMapFrame) As List(Of IMapGroup)
            Dim lista As New List(Of IMapGroup)
            AgregarGrupos(frame.Layers, lista)
            Return lista
        End Function

        Friend Sub AgregarGrupos(ByVal capas As MapLayerCollection, ByVal lista As List(Of IMapGroup))
            For Each capa In capas.OfType(Of IMapGroup)()
                lista.Add(capa)
                AgregarGrupos(capa.Layers, lista)
            Next
        End Sub

    End Module

    ''' <summary>
    ''' Las capas del mapa o de un grupo, de abajo (la primera) arriba. SelectedLayer es la capa
    ''' activa, que puede estar dentro de un grupo.
    ''' </summary>
    Public Class MapLayerCollection
        Inherits Collection(Of IMapLayer)

        Private ReadOnly _mapa As Map
        Private ReadOnly _delMapa As Boolean

        Friend Sub New(ByVal mapa As Map, ByVal delMapa As Boolean)
            _mapa = mapa
            _delMapa = delMapa
        End Sub

        Public Property SelectedLayer As IMapLayer

        ''' <summary>Abre un shapefile y lo añade como capa de puntos, líneas o polígonos.</summary>
        Public Overloads Function Add(ByVal fileName As String) As IMapLayer
            Return Add(FeatureSet.OpenFile(fileName))
        End Function

        Public Overloads Function Add(ByVal featureSet As IFeatureSet) As IMapLayer
            Dim capa As IMapLayer
            Select Case featureSet.FeatureType
                Case FeatureType.Line : capa = New MapLineLayer(featureSet)
                Case FeatureType.Polygon : capa = New MapPolygonLayer(featureSet)
                Case Else : capa = New MapPointLayer(featureSet)
            End Select
            Add(capa)
            Return capa
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As IMapLayer)
            Dim capa As FeatureLayer = TryCast(item, FeatureLayer)
            If capa IsNot Nothing Then capa.Mapa = _mapa
            MyBase.InsertItem(index, item)
            _mapa.CapasCambiadas()
            If _delMapa Then _mapa.AlAgregarCapa(item)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            If SelectedLayer Is Me(index) Then SelectedLayer = Nothing
            MyBase.RemoveItem(index)
            _mapa.CapasCambiadas()
        End Sub

        Protected Overrides Sub ClearItems()
            SelectedLayer = Nothing
            MyBase.ClearItems()
            _mapa.CapasCambiadas()
        End Sub

    End Class

    ''' <summary>Un grupo de capas; al crearlo se añade a las capas del mapa.</summary>
    Public Class MapGroup
        Implements IMapGroup

        Private ReadOnly _mapa As Map
        Private _legendText As String
        Private _checked As Boolean = True
        Private _isExpanded As Boolean = True
        Friend EnSeleccionLeyenda As Boolean

        Public Sub New(ByVal container As Map, ByVal name As String)
            _mapa = container
            _legendText = name
            Layers = New MapLayerCollection(container, False)
            container.Layers.Add(Me)
        End Sub

        Public ReadOnly Property Layers As MapLayerCollection Implements IMapGroup.Layers

        Public Property LegendText As String Implements ILayer.LegendText
            Get
                Return _legendText
            End Get
            Set(value As String)
                _legendText = value
                _mapa.CapasCambiadas()
            End Set
        End Property

        ''' <summary>Visible: sus capas se dibujan solo si el grupo está marcado.</summary>
        Public Property Checked As Boolean Implements ILayer.Checked
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                _mapa.CapasCambiadas()
            End Set
        End Property

        ''' <summary>Desplegado en la leyenda.</summary>
        Public Property IsExpanded As Boolean
            Get
                Return _isExpanded
            End Get
            Set(value As Boolean)
                _isExpanded = value
                _mapa.CapasCambiadas()
            End Set
        End Property

        Friend Sub MarcarDesplegado(ByVal valor As Boolean)
            _isExpanded = valor
        End Sub

        Public ReadOnly Property ContextMenuItems As New List(Of ToolStripItem) Implements ILayer.ContextMenuItems

        Public ReadOnly Property IsWithinLegendSelection As Boolean Implements ILayer.IsWithinLegendSelection
            Get
                Return EnSeleccionLeyenda
            End Get
        End Property

        Private ReadOnly Property DataSet As Object Implements ILayer.DataSet
            Get
                Return Nothing
            End Get
        End Property

        Public Sub RemoveAt(ByVal index As Integer)
            Layers.RemoveAt(index)
        End Sub

    End Class

    ''' <summary>Capa de puntos: cada entidad con el símbolo de Symbolizer.</summary>
    Public Class MapPointLayer
        Inherits FeatureLayer
        Implements IMapLayer

        Public Sub New(ByVal featureSet As IFeatureSet)
            MyBase.New(featureSet)
            Symbolizer = New PointSymbolizer(Nothing, 10)
        End Sub

        Public Property Symbolizer As PointSymbolizer

        Friend Overrides Sub DibujarEntidad(ByVal g As Graphics, ByVal geo As Geometry, ByVal aPixel As Func(Of Double, Double, PointF), ByVal seleccionada As Boolean)
            Dim lado As Single = CSng(Math.Max(4, Symbolizer.Size))
            For Each parte In Partes(geo)
                Dim p As PointF = aPixel(parte.Coordinate.X, parte.Coordinate.Y)
                Dim rect As New RectangleF(p.X - lado / 2, p.Y - lado / 2, lado, lado)
                If Symbolizer.Image IsNot Nothing Then
                    g.DrawImage(Symbolizer.Image, rect)
                Else
                    Using relleno As New SolidBrush(ColorCapa)
                        g.FillEllipse(relleno, rect)
                    End Using
                    g.DrawEllipse(Pens.Black, rect)
                End If
                If seleccionada Then
                    Using lapiz As New Pen(Color.Cyan, 3)
                        g.DrawRectangle(lapiz, rect.X - 2, rect.Y - 2, rect.Width + 4, rect.Height + 4)
                    End Using
                End If
            Next
        End Sub

    End Class

    ''' <summary>Capa de líneas: cada entidad con los trazos de Symbolizer.</summary>
    Public Class MapLineLayer
        Inherits FeatureLayer
        Implements IMapLayer

        Public Sub New(ByVal featureSet As IFeatureSet)
            MyBase.New(featureSet)
            Symbolizer = New LineSymbolizer
            Symbolizer.Strokes.Add(New CartographicStroke(ColorCapa))
        End Sub

        Public Property Symbolizer As LineSymbolizer

        Friend Overrides Sub DibujarEntidad(ByVal g As Graphics, ByVal geo As Geometry, ByVal aPixel As Func(Of Double, Double, PointF), ByVal seleccionada As Boolean)
            For Each parte In Partes(geo)
                Dim puntos As PointF() = APuntos(parte.Coordinates, aPixel)
                If puntos.Length < 2 Then Continue For
                If seleccionada Then
                    Using lapiz As New Pen(Color.Cyan, 5)
                        g.DrawLines(lapiz, puntos)
                    End Using
                End If
                For Each trazo In Symbolizer.Strokes
                    Using lapiz As New Pen(trazo.Color, CSng(Math.Max(1, trazo.Width)))
                        lapiz.DashStyle = trazo.DashStyle
                        If trazo.EndCap = LineCap.ArrowAnchor Then
                            lapiz.CustomEndCap = New AdjustableArrowCap(4, 5)
                        Else
                            lapiz.EndCap = trazo.EndCap
                        End If
                        g.DrawLines(lapiz, puntos)
                    End Using
                Next
            Next
        End Sub

    End Class

    ''' <summary>Capa de polígonos: relleno del color de la capa y borde.</summary>
    Public Class MapPolygonLayer
        Inherits FeatureLayer
        Implements IMapLayer

        Public Sub New(ByVal featureSet As IFeatureSet)
            MyBase.New(featureSet)
        End Sub

        Friend Overrides Sub DibujarEntidad(ByVal g As Graphics, ByVal geo As Geometry, ByVal aPixel As Func(Of Double, Double, PointF), ByVal seleccionada As Boolean)
            For Each parte In Partes(geo)
                Dim poligono As Nts.Polygon = TryCast(parte, Nts.Polygon)
                If poligono Is Nothing Then Continue For
                Using camino As New GraphicsPath(FillMode.Alternate)
                    camino.AddPolygon(APuntos(poligono.ExteriorRing.Coordinates, aPixel))
                    For Each hueco In poligono.InteriorRings
                        camino.AddPolygon(APuntos(hueco.Coordinates, aPixel))
                    Next
                    ' Polygons are filled with the layer colour at a fixed transparency and
                    ' outlined in that colour; the real MapPolygonLayer takes its fill and outline
                    ' from a polygon symbolizer.
                    Using relleno As New SolidBrush(Color.FromArgb(110, If(seleccionada, Color.Cyan, ColorCapa)))
                        g.FillPath(relleno, camino)
                    End Using
                    Using borde As New Pen(If(seleccionada, Color.DarkCyan, ColorCapa), If(seleccionada, 2.5F, 1.0F))
                        g.DrawPath(borde, camino)
                    End Using
                End Using
            Next
        End Sub

    End Class

    ''' <summary>Etiquetas de una capa: texto (Symbology) y posición (Symbolizer).</summary>
    Public Class MapLabelLayer

        Private ReadOnly _capa As FeatureLayer

        Public Sub New(ByVal layer As FeatureLayer)
            _capa = layer
        End Sub

        Public ReadOnly Property Symbolizer As New LabelSymbolizer
        Public ReadOnly Property Symbology As New LabelScheme

        ''' <summary>Vuelve a escribir las etiquetas con los datos actuales.</summary>
        Public Sub CreateLabels()
            ' In this stub CreateLabels only asks the owning map to repaint, and does nothing
            ' while the layer has no map; the real MapLabelLayer builds its labels from the
            ' layer's features.
            If _capa.Mapa IsNot Nothing Then _capa.Mapa.Invalidate()
        End Sub

    End Class

End Namespace
